Partial Class Hyouka
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hyouka))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.kGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.fComb = New System.Windows.Forms.ComboBox()
        Me.CmbData = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fGrid = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Ck1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.LblNinzu = New System.Windows.Forms.Label()
        Me.CkDays = New System.Windows.Forms.CheckBox()
        Me.CkTani = New System.Windows.Forms.CheckBox()
        Me.CkToukei = New System.Windows.Forms.CheckBox()
        Me.CkTokki = New System.Windows.Forms.CheckBox()
        Me.CkAve = New System.Windows.Forms.CheckBox()
        Me.CkKaokusu = New System.Windows.Forms.CheckBox()
        Me.CkChikoku = New System.Windows.Forms.CheckBox()
        Me.CkKetsuji = New System.Windows.Forms.CheckBox()
        Me.CkHyouka = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.seisekiGrid = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel8 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.BanTxt = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CkJun = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.sGrid = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lbl役員 = New System.Windows.Forms.Label()
        Me.Lbl部活 = New System.Windows.Forms.Label()
        Me.aGrid = New System.Windows.Forms.DataGridView()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lbl総合 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.wGrid = New System.Windows.Forms.DataGridView()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.GakkiList = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolRank = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.CmbSUM = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarAllBunpu = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarBunpu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarCopy = New System.Windows.Forms.ToolStripButton()
        Me.ToolFind = New System.Windows.Forms.ToolStripButton()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.BtnCK = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Notxt = New System.Windows.Forms.TextBox()
        Me.PrintDocument4 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.seisekiGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.FlowLayoutPanel8.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.sGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.aGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.wGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel2, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(841, 492)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 28)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(841, 436)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(833, 409)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "科目名一覧"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 833.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.kGrid, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.FlowLayoutPanel5, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(833, 409)
        Me.TableLayoutPanel7.TabIndex = 3
        '
        'kGrid
        '
        Me.kGrid.AllowUserToAddRows = False
        Me.kGrid.AllowUserToDeleteRows = False
        Me.kGrid.AllowUserToResizeColumns = False
        Me.kGrid.AllowUserToResizeRows = False
        Me.kGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.kGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.kGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kGrid.Location = New System.Drawing.Point(3, 29)
        Me.kGrid.Name = "kGrid"
        Me.kGrid.RowHeadersVisible = False
        Me.kGrid.RowTemplate.Height = 21
        Me.kGrid.Size = New System.Drawing.Size(827, 377)
        Me.kGrid.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "学期"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel5.Controls.Add(Me.Button8)
        Me.FlowLayoutPanel5.Controls.Add(Me.Button6)
        Me.FlowLayoutPanel5.Controls.Add(Me.Button12)
        Me.FlowLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(833, 26)
        Me.FlowLayoutPanel5.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 6)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(371, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "学期ごとの処理科目一覧表(各列は、同じ科目であること)"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(378, 1)
        Me.Button8.Margin = New System.Windows.Forms.Padding(1)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(102, 25)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = "科目名取込"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(482, 1)
        Me.Button6.Margin = New System.Windows.Forms.Padding(1)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(102, 25)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "整列"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(586, 1)
        Me.Button12.Margin = New System.Windows.Forms.Padding(1)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(102, 25)
        Me.Button12.TabIndex = 7
        Me.Button12.Text = "科目情報"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(833, 409)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "検索および成績会議資料作成"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.FlowLayoutPanel4, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.fGrid, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(833, 409)
        Me.TableLayoutPanel5.TabIndex = 3
        '
        'FlowLayoutPanel4
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.FlowLayoutPanel4, 2)
        Me.FlowLayoutPanel4.Controls.Add(Me.fComb)
        Me.FlowLayoutPanel4.Controls.Add(Me.CmbData)
        Me.FlowLayoutPanel4.Controls.Add(Me.Button1)
        Me.FlowLayoutPanel4.Controls.Add(Me.Button5)
        Me.FlowLayoutPanel4.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel4.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(833, 25)
        Me.FlowLayoutPanel4.TabIndex = 1
        '
        'fComb
        '
        Me.fComb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fComb.FormattingEnabled = True
        Me.fComb.Items.AddRange(New Object() {"不認定科目を有する生徒", "平均値", "欠時オーバーの生徒", "欠時だけがある生徒", "修得単位数の過不足", "皆勤", "処理チェッカー", "中学", "部活動"})
        Me.fComb.Location = New System.Drawing.Point(3, 2)
        Me.fComb.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.fComb.Name = "fComb"
        Me.fComb.Size = New System.Drawing.Size(185, 21)
        Me.fComb.TabIndex = 1
        '
        'CmbData
        '
        Me.CmbData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbData.FormattingEnabled = True
        Me.CmbData.Location = New System.Drawing.Point(194, 2)
        Me.CmbData.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.CmbData.Name = "CmbData"
        Me.CmbData.Size = New System.Drawing.Size(150, 21)
        Me.CmbData.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(347, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 24)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "検索実行"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(435, 0)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(88, 24)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "マーク"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Location = New System.Drawing.Point(523, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(189, 26)
        Me.Panel1.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(3, 3)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(38, 20)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Text = "1.0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(41, 7)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "≦平均値≦"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(118, 3)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(38, 20)
        Me.TextBox4.TabIndex = 2
        Me.TextBox4.Text = "3.5"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TextBox2)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(0, 26)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(156, 26)
        Me.Panel4.TabIndex = 4
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(31, 20)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Text = "30"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(40, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 26)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "単位以外"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fGrid
        '
        Me.fGrid.AllowUserToAddRows = False
        Me.fGrid.AllowUserToResizeColumns = False
        Me.fGrid.AllowUserToResizeRows = False
        Me.fGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Location = New System.Drawing.Point(123, 28)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.RowHeadersVisible = False
        Me.fGrid.RowTemplate.Height = 21
        Me.fGrid.Size = New System.Drawing.Size(707, 378)
        Me.fGrid.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Ck1)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Controls.Add(Me.LblNinzu)
        Me.GroupBox1.Controls.Add(Me.CkDays)
        Me.GroupBox1.Controls.Add(Me.CkTani)
        Me.GroupBox1.Controls.Add(Me.CkToukei)
        Me.GroupBox1.Controls.Add(Me.CkTokki)
        Me.GroupBox1.Controls.Add(Me.CkAve)
        Me.GroupBox1.Controls.Add(Me.CkKaokusu)
        Me.GroupBox1.Controls.Add(Me.CkChikoku)
        Me.GroupBox1.Controls.Add(Me.CkKetsuji)
        Me.GroupBox1.Controls.Add(Me.CkHyouka)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(114, 378)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "表示"
        '
        'Ck1
        '
        Me.Ck1.AutoSize = True
        Me.Ck1.Checked = True
        Me.Ck1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ck1.Location = New System.Drawing.Point(10, 256)
        Me.Ck1.Name = "Ck1"
        Me.Ck1.Size = New System.Drawing.Size(96, 30)
        Me.Ck1.TabIndex = 11
        Me.Ck1.Text = "不認定科目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(過年度)"
        Me.Ck1.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.BackColor = System.Drawing.Color.Cornsilk
        Me.CheckBox7.Location = New System.Drawing.Point(6, 295)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(99, 47)
        Me.CheckBox7.TabIndex = 10
        Me.CheckBox7.Text = "科目名は印刷科目名を使用"
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(2, 361)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(106, 17)
        Me.ListBox1.TabIndex = 9
        Me.ListBox1.Visible = False
        '
        'LblNinzu
        '
        Me.LblNinzu.AutoSize = True
        Me.LblNinzu.Location = New System.Drawing.Point(5, 345)
        Me.LblNinzu.Name = "LblNinzu"
        Me.LblNinzu.Size = New System.Drawing.Size(63, 13)
        Me.LblNinzu.TabIndex = 5
        Me.LblNinzu.Text = "該当人数"
        Me.LblNinzu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CkDays
        '
        Me.CkDays.AutoSize = True
        Me.CkDays.Checked = True
        Me.CkDays.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkDays.Location = New System.Drawing.Point(10, 231)
        Me.CkDays.Name = "CkDays"
        Me.CkDays.Size = New System.Drawing.Size(82, 17)
        Me.CkDays.TabIndex = 8
        Me.CkDays.Text = "授業日数"
        Me.CkDays.UseVisualStyleBackColor = True
        '
        'CkTani
        '
        Me.CkTani.AutoSize = True
        Me.CkTani.Checked = True
        Me.CkTani.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkTani.Location = New System.Drawing.Point(10, 148)
        Me.CkTani.Name = "CkTani"
        Me.CkTani.Size = New System.Drawing.Size(68, 17)
        Me.CkTani.TabIndex = 7
        Me.CkTani.Text = "単位数"
        Me.CkTani.UseVisualStyleBackColor = True
        '
        'CkToukei
        '
        Me.CkToukei.AutoSize = True
        Me.CkToukei.Checked = True
        Me.CkToukei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkToukei.Location = New System.Drawing.Point(10, 185)
        Me.CkToukei.Name = "CkToukei"
        Me.CkToukei.Size = New System.Drawing.Size(82, 17)
        Me.CkToukei.TabIndex = 6
        Me.CkToukei.Text = "出席統計"
        Me.CkToukei.UseVisualStyleBackColor = True
        '
        'CkTokki
        '
        Me.CkTokki.AutoSize = True
        Me.CkTokki.Location = New System.Drawing.Point(10, 208)
        Me.CkTokki.Name = "CkTokki"
        Me.CkTokki.Size = New System.Drawing.Size(110, 17)
        Me.CkTokki.TabIndex = 5
        Me.CkTokki.Text = "出停等の備考"
        Me.CkTokki.UseVisualStyleBackColor = True
        '
        'CkAve
        '
        Me.CkAve.AutoSize = True
        Me.CkAve.Checked = True
        Me.CkAve.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkAve.Location = New System.Drawing.Point(10, 102)
        Me.CkAve.Name = "CkAve"
        Me.CkAve.Size = New System.Drawing.Size(54, 17)
        Me.CkAve.TabIndex = 4
        Me.CkAve.Text = "平均"
        Me.CkAve.UseVisualStyleBackColor = True
        '
        'CkKaokusu
        '
        Me.CkKaokusu.AutoSize = True
        Me.CkKaokusu.Checked = True
        Me.CkKaokusu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkKaokusu.Location = New System.Drawing.Point(10, 125)
        Me.CkKaokusu.Name = "CkKaokusu"
        Me.CkKaokusu.Size = New System.Drawing.Size(68, 17)
        Me.CkKaokusu.TabIndex = 3
        Me.CkKaokusu.Text = "科目数"
        Me.CkKaokusu.UseVisualStyleBackColor = True
        '
        'CkChikoku
        '
        Me.CkChikoku.AutoSize = True
        Me.CkChikoku.Checked = True
        Me.CkChikoku.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkChikoku.Location = New System.Drawing.Point(10, 66)
        Me.CkChikoku.Name = "CkChikoku"
        Me.CkChikoku.Size = New System.Drawing.Size(82, 17)
        Me.CkChikoku.TabIndex = 2
        Me.CkChikoku.Text = "科目遅刻"
        Me.CkChikoku.UseVisualStyleBackColor = True
        '
        'CkKetsuji
        '
        Me.CkKetsuji.AutoSize = True
        Me.CkKetsuji.Checked = True
        Me.CkKetsuji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkKetsuji.Location = New System.Drawing.Point(10, 43)
        Me.CkKetsuji.Name = "CkKetsuji"
        Me.CkKetsuji.Size = New System.Drawing.Size(82, 17)
        Me.CkKetsuji.TabIndex = 1
        Me.CkKetsuji.Text = "科目欠席"
        Me.CkKetsuji.UseVisualStyleBackColor = True
        '
        'CkHyouka
        '
        Me.CkHyouka.AutoSize = True
        Me.CkHyouka.Checked = True
        Me.CkHyouka.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkHyouka.Enabled = False
        Me.CkHyouka.Location = New System.Drawing.Point(10, 20)
        Me.CkHyouka.Name = "CkHyouka"
        Me.CkHyouka.Size = New System.Drawing.Size(82, 17)
        Me.CkHyouka.TabIndex = 0
        Me.CkHyouka.Text = "科目評価"
        Me.CkHyouka.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(833, 409)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "成績一覧表"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Button9, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(833, 409)
        Me.TableLayoutPanel8.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.seisekiGrid)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 10)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(827, 117)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "成績一覧表のプレビュー"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Location = New System.Drawing.Point(9, 96)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(222, 17)
        Me.CheckBox6.TabIndex = 17
        Me.CheckBox6.Text = "科目名は印刷科目名を使用する"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'seisekiGrid
        '
        Me.seisekiGrid.AllowUserToAddRows = False
        Me.seisekiGrid.AllowUserToDeleteRows = False
        Me.seisekiGrid.AllowUserToOrderColumns = True
        Me.seisekiGrid.AllowUserToResizeColumns = False
        Me.seisekiGrid.AllowUserToResizeRows = False
        Me.seisekiGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.seisekiGrid.Location = New System.Drawing.Point(619, 60)
        Me.seisekiGrid.Name = "seisekiGrid"
        Me.seisekiGrid.ReadOnly = True
        Me.seisekiGrid.RowHeadersVisible = False
        Me.seisekiGrid.RowTemplate.Height = 21
        Me.seisekiGrid.Size = New System.Drawing.Size(178, 39)
        Me.seisekiGrid.TabIndex = 0
        Me.seisekiGrid.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(367, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "学年の平均値"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(464, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Label1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.FlowLayoutPanel7)
        Me.GroupBox4.Controls.Add(Me.FlowLayoutPanel8)
        Me.GroupBox4.Location = New System.Drawing.Point(135, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(226, 76)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "余白(mm)"
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel7.Controls.Add(Me.TextBox7)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel7.Controls.Add(Me.TextBox8)
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(-1, 42)
        Me.FlowLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(198, 26)
        Me.FlowLayoutPanel7.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 26)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "上"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(30, 3)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(54, 20)
        Me.TextBox7.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(90, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 26)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "下"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(117, 3)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(54, 20)
        Me.TextBox8.TabIndex = 8
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel8.Controls.Add(Me.TextBox5)
        Me.FlowLayoutPanel8.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel8.Controls.Add(Me.TextBox6)
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(-1, 16)
        Me.FlowLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(198, 26)
        Me.FlowLayoutPanel8.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 26)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "左"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(30, 3)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(54, 20)
        Me.TextBox5.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Location = New System.Drawing.Point(90, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 26)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "右"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(117, 3)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(54, 20)
        Me.TextBox6.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(73, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Label10"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Label9"
        Me.Label9.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(696, 19)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox2.TabIndex = 8
        Me.ComboBox2.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox3.TabIndex = 9
        '
        'Button9
        '
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button9.Location = New System.Drawing.Point(603, 133)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(227, 23)
        Me.Button9.TabIndex = 14
        Me.Button9.Text = "評価平均値と順位を算出"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(833, 409)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "通知票"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel6, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(833, 409)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.BanTxt)
        Me.FlowLayoutPanel1.Controls.Add(Me.LinkLabel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button4)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.CkJun)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox3)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox5)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(833, 24)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox1.TabIndex = 27
        '
        'BanTxt
        '
        Me.BanTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BanTxt.Location = New System.Drawing.Point(81, 3)
        Me.BanTxt.Name = "BanTxt"
        Me.BanTxt.Size = New System.Drawing.Size(30, 20)
        Me.BanTxt.TabIndex = 19
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(117, 8)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(111, 19)
        Me.LinkLabel1.TabIndex = 22
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "LinkLabel1"
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(231, 0)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 24)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "<<"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.Location = New System.Drawing.Point(257, 0)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(26, 24)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = ">>"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(286, 5)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 18
        Me.CheckBox1.Text = "写真"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CkJun
        '
        Me.CkJun.AutoSize = True
        Me.CkJun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CkJun.Location = New System.Drawing.Point(340, 5)
        Me.CkJun.Margin = New System.Windows.Forms.Padding(3, 5, 0, 3)
        Me.CkJun.Name = "CkJun"
        Me.CkJun.Size = New System.Drawing.Size(84, 16)
        Me.CkJun.TabIndex = 25
        Me.CkJun.Text = "順位を印刷"
        Me.CkJun.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(427, 5)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = " "
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(447, 5)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox2.TabIndex = 20
        Me.CheckBox2.Text = "評価を表示"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(537, 5)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(3, 5, 0, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox3.TabIndex = 26
        Me.CheckBox3.Text = "担任所見欄"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(624, 5)
        Me.CheckBox5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox5.TabIndex = 16
        Me.CheckBox5.Text = "下罫線を引く"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.SplitContainer2, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox9, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.CheckBox4, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 27)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(827, 379)
        Me.TableLayoutPanel6.TabIndex = 2
        '
        'SplitContainer2
        '
        Me.TableLayoutPanel6.SetColumnSpan(Me.SplitContainer2, 2)
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.sGrid)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TableLayoutPanel9)
        Me.SplitContainer2.Size = New System.Drawing.Size(821, 353)
        Me.SplitContainer2.SplitterDistance = 443
        Me.SplitContainer2.TabIndex = 16
        '
        'sGrid
        '
        Me.sGrid.AllowUserToAddRows = False
        Me.sGrid.AllowUserToResizeColumns = False
        Me.sGrid.AllowUserToResizeRows = False
        Me.sGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.科目, Me.Column18})
        Me.sGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sGrid.Location = New System.Drawing.Point(0, 0)
        Me.sGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.sGrid.Name = "sGrid"
        Me.sGrid.RowHeadersVisible = False
        Me.sGrid.RowTemplate.Height = 21
        Me.sGrid.Size = New System.Drawing.Size(443, 353)
        Me.sGrid.TabIndex = 0
        '
        'Column7
        '
        Me.Column7.HeaderText = "教科"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 60
        '
        '科目
        '
        Me.科目.HeaderText = "科目"
        Me.科目.Name = "科目"
        Me.科目.Width = 60
        '
        'Column18
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column18.HeaderText = "単位"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 60
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.Lbl役員, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Lbl部活, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.aGrid, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Lbl総合, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox1, 0, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.FlowLayoutPanel6, 0, 4)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 6
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 103.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(374, 353)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'Lbl役員
        '
        Me.Lbl役員.AutoSize = True
        Me.Lbl役員.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl役員.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lbl役員.Location = New System.Drawing.Point(0, 136)
        Me.Lbl役員.Margin = New System.Windows.Forms.Padding(0)
        Me.Lbl役員.Name = "Lbl役員"
        Me.Lbl役員.Size = New System.Drawing.Size(374, 19)
        Me.Lbl役員.TabIndex = 7
        Me.Lbl役員.Text = "役員"
        Me.Lbl役員.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl部活
        '
        Me.Lbl部活.AutoSize = True
        Me.Lbl部活.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl部活.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lbl部活.Location = New System.Drawing.Point(0, 155)
        Me.Lbl部活.Margin = New System.Windows.Forms.Padding(0)
        Me.Lbl部活.Name = "Lbl部活"
        Me.Lbl部活.Size = New System.Drawing.Size(374, 23)
        Me.Lbl部活.TabIndex = 6
        Me.Lbl部活.Text = "部活"
        Me.Lbl部活.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'aGrid
        '
        Me.aGrid.AllowUserToAddRows = False
        Me.aGrid.AllowUserToDeleteRows = False
        Me.aGrid.AllowUserToOrderColumns = True
        Me.aGrid.AllowUserToResizeColumns = False
        Me.aGrid.AllowUserToResizeRows = False
        Me.aGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.aGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column19, Me.Column3, Me.DataGridViewTextBoxColumn3, Me.Column4, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11})
        Me.aGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.aGrid.Location = New System.Drawing.Point(0, 0)
        Me.aGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.aGrid.Name = "aGrid"
        Me.aGrid.RowHeadersVisible = False
        Me.aGrid.RowTemplate.Height = 21
        Me.aGrid.Size = New System.Drawing.Size(374, 136)
        Me.aGrid.TabIndex = 1
        '
        'Column19
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column19.HeaderText = "　学期"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.Width = 80
        '
        'Column3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.HeaderText = "授業日数"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 30
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.HeaderText = "出停忌引"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 30
        '
        'Column4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column4.HeaderText = "要出席数"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 30
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "欠席日数"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 30
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.HeaderText = "遅　　刻"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 30
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "早　　退"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 30
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn7.HeaderText = "ＬＨＲ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 30
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn8.HeaderText = "学校行事"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 30
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn9.HeaderText = "特別活動"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 30
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn10.HeaderText = "特２"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 30
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'Lbl総合
        '
        Me.Lbl総合.AutoSize = True
        Me.Lbl総合.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl総合.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lbl総合.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl総合.Location = New System.Drawing.Point(0, 178)
        Me.Lbl総合.Margin = New System.Windows.Forms.Padding(0)
        Me.Lbl総合.Name = "Lbl総合"
        Me.Lbl総合.Padding = New System.Windows.Forms.Padding(1)
        Me.Lbl総合.Size = New System.Drawing.Size(374, 49)
        Me.Lbl総合.TabIndex = 5
        Me.Lbl総合.Text = "総合的な学習の時間の評価"
        '
        'TextBox1
        '
        Me.TextBox1.AllowDrop = True
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Enabled = False
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox1.Location = New System.Drawing.Point(0, 250)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(374, 103)
        Me.TextBox1.TabIndex = 1
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.Controls.Add(Me.Button14)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button10)
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(0, 227)
        Me.FlowLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(340, 23)
        Me.FlowLayoutPanel6.TabIndex = 8
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(0, 0)
        Me.Button14.Margin = New System.Windows.Forms.Padding(0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(110, 23)
        Me.Button14.TabIndex = 17
        Me.Button14.Text = "所見一覧"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.AutoSize = True
        Me.Button10.Location = New System.Drawing.Point(110, 0)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(101, 23)
        Me.Button10.TabIndex = 15
        Me.Button10.Text = "所見コード表"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox9.Location = New System.Drawing.Point(98, 359)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(729, 20)
        Me.TextBox9.TabIndex = 18
        Me.TextBox9.Text = "2学期の評価は、1,2学期の通算評価です"
        Me.TextBox9.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox4.Location = New System.Drawing.Point(0, 359)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(98, 20)
        Me.CheckBox4.TabIndex = 19
        Me.CheckBox4.Text = "評価の備考"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(833, 409)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "出席統計"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1080.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.wGrid, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.FlowLayoutPanel3, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(833, 409)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'wGrid
        '
        Me.wGrid.AllowUserToAddRows = False
        Me.wGrid.AllowUserToDeleteRows = False
        Me.wGrid.AllowUserToResizeColumns = False
        Me.wGrid.AllowUserToResizeRows = False
        Me.wGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.wGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.Column14, Me.Column16, Me.Column17})
        Me.wGrid.Location = New System.Drawing.Point(3, 29)
        Me.wGrid.Name = "wGrid"
        Me.wGrid.RowHeadersVisible = False
        Me.wGrid.RowTemplate.Height = 21
        Me.wGrid.Size = New System.Drawing.Size(422, 222)
        Me.wGrid.TabIndex = 3
        '
        'Column6
        '
        Me.Column6.Frozen = True
        Me.Column6.HeaderText = "項目＼学期"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 160
        '
        'Column14
        '
        Me.Column14.HeaderText = "Column14"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 70
        '
        'Column16
        '
        Me.Column16.HeaderText = "Column16"
        Me.Column16.Name = "Column16"
        Me.Column16.Width = 70
        '
        'Column17
        '
        Me.Column17.HeaderText = "Column17"
        Me.Column17.Name = "Column17"
        Me.Column17.Width = 70
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel3.Controls.Add(Me.Button2)
        Me.FlowLayoutPanel3.Controls.Add(Me.Button13)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(1080, 26)
        Me.FlowLayoutPanel3.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Label2"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(58, 1)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(223, 25)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "授業日数を書き込む"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(287, 1)
        Me.Button13.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(138, 25)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "週数の登録"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GakkiList, Me.ToolRank, Me.ToolStripComboBox1, Me.ToolStripTextBox1, Me.ToolStripLabel1, Me.CmbSUM, Me.ToolStripButton2, Me.ToolBarPrint, Me.ToolBarAllBunpu, Me.ToolBarBunpu, Me.ToolStripButton1, Me.ToolBarCopy, Me.ToolFind})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(841, 26)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'GakkiList
        '
        Me.GakkiList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GakkiList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GakkiList.Name = "GakkiList"
        Me.GakkiList.Size = New System.Drawing.Size(75, 26)
        '
        'ToolRank
        '
        Me.ToolRank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolRank.Name = "ToolRank"
        Me.ToolRank.Size = New System.Drawing.Size(75, 26)
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"1/3を超す", "1/4を超す", "1/5を超す", "1/6を超す", "1/7を超す", "％で指定"})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(80, 26)
        Me.ToolStripComboBox1.ToolTipText = "欠時数オーバーの基準"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.AutoSize = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(40, 26)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(48, 23)
        Me.ToolStripLabel1.Text = "%を超す"
        '
        'CmbSUM
        '
        Me.CmbSUM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSUM.Items.AddRange(New Object() {"学期ごと", "累計"})
        Me.CmbSUM.Name = "CmbSUM"
        Me.CmbSUM.Size = New System.Drawing.Size(75, 26)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(77, 23)
        Me.ToolStripButton2.Text = "印刷プレビュー"
        '
        'ToolBarPrint
        '
        Me.ToolBarPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarPrint.Name = "ToolBarPrint"
        Me.ToolBarPrint.Size = New System.Drawing.Size(35, 23)
        Me.ToolBarPrint.Text = "印刷"
        '
        'ToolBarAllBunpu
        '
        Me.ToolBarAllBunpu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolBarAllBunpu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarAllBunpu.Name = "ToolBarAllBunpu"
        Me.ToolBarAllBunpu.Size = New System.Drawing.Size(47, 23)
        Me.ToolBarAllBunpu.Text = "全分布"
        Me.ToolBarAllBunpu.ToolTipText = "全科目の分布表を作成"
        '
        'ToolBarBunpu
        '
        Me.ToolBarBunpu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarBunpu.Name = "ToolBarBunpu"
        Me.ToolBarBunpu.Size = New System.Drawing.Size(71, 23)
        Me.ToolBarBunpu.Text = "平均値分布"
        Me.ToolBarBunpu.ToolTipText = "評価平均値の分布表を作成"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(60, 23)
        Me.ToolStripButton1.Text = "成績カード"
        Me.ToolStripButton1.Visible = False
        '
        'ToolBarCopy
        '
        Me.ToolBarCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarCopy.Name = "ToolBarCopy"
        Me.ToolBarCopy.Size = New System.Drawing.Size(58, 23)
        Me.ToolBarCopy.Text = "表のコピー"
        Me.ToolBarCopy.Visible = False
        '
        'ToolFind
        '
        Me.ToolFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolFind.Name = "ToolFind"
        Me.ToolFind.Size = New System.Drawing.Size(71, 23)
        Me.ToolFind.Text = "不認定科目"
        Me.ToolFind.ToolTipText = "過年度の不認定科目を有する生徒を検索"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.BtnCK)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel2.Controls.Add(Me.ProgressBar2)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 464)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(549, 28)
        Me.FlowLayoutPanel2.TabIndex = 10
        '
        'BtnCK
        '
        Me.BtnCK.Location = New System.Drawing.Point(0, 1)
        Me.BtnCK.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.BtnCK.Name = "BtnCK"
        Me.BtnCK.Size = New System.Drawing.Size(209, 26)
        Me.BtnCK.TabIndex = 10
        Me.BtnCK.Text = "在籍.chk"
        Me.BtnCK.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(212, 6)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(0, 13)
        Me.Label14.TabIndex = 11
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(218, 2)
        Me.ProgressBar2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(193, 23)
        Me.ProgressBar2.TabIndex = 12
        Me.ProgressBar2.Visible = False
        '
        'Notxt
        '
        Me.Notxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Notxt.Location = New System.Drawing.Point(3, 3)
        Me.Notxt.Name = "Notxt"
        Me.Notxt.Size = New System.Drawing.Size(63, 19)
        Me.Notxt.TabIndex = 19
        Me.Notxt.Text = "101"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Hyouka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(841, 492)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Hyouka"
        Me.Text = "評定処理"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.seisekiGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.FlowLayoutPanel7.ResumeLayout(False)
        Me.FlowLayoutPanel7.PerformLayout()
        Me.FlowLayoutPanel8.ResumeLayout(False)
        Me.FlowLayoutPanel8.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.sGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        CType(Me.aGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.FlowLayoutPanel6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.wGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
