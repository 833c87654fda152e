Partial Class kHyoutei2
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents コピーToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 切り取りToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 貼り付けToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolBarPrint As ToolStripButton
    Friend WithEvents ToolStripComboBox1 As ToolStripComboBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents CmbSUM As ToolStripComboBox
    Friend WithEvents ToolBarAllBunpu As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents FlowLayoutPanel4 As FlowLayoutPanel
    Friend WithEvents fComb As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Panel1 As FlowLayoutPanel
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Panel4 As FlowLayoutPanel
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CkAve As CheckBox
    Friend WithEvents CkKaokusu As CheckBox
    Friend WithEvents CkChikoku As CheckBox
    Friend WithEvents CkKetsuji As CheckBox
    Friend WithEvents CkHyouka As CheckBox
    Friend WithEvents fGrid As DataGridView
    Friend WithEvents CkTani As CheckBox
    Friend WithEvents ToolBarCopy As ToolStripButton
    Friend WithEvents CmbData As ComboBox
    Friend WithEvents kGrid As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Notxt As TextBox
    Friend WithEvents ToolRank As ToolStripComboBox
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents PrintDocument4 As Printing.PrintDocument
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.kGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolBarChage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolRank = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.CmbSUM = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolBarPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarAllBunpu = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarCopy = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.切り取りToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CkHyouka = New System.Windows.Forms.CheckBox()
        Me.CkKetsuji = New System.Windows.Forms.CheckBox()
        Me.CkChikoku = New System.Windows.Forms.CheckBox()
        Me.CkAve = New System.Windows.Forms.CheckBox()
        Me.CkKaokusu = New System.Windows.Forms.CheckBox()
        Me.CkTani = New System.Windows.Forms.CheckBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.fGrid = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel8 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.opGrid = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolNin = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolFind = New System.Windows.Forms.ToolStripLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument4 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Notxt = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.FlowLayoutPanel8.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.opGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 230.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.kGrid, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox5, 1, 1)
        Me.TableLayoutPanel3.SetColumnSpan(Me.Panel2, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.ComboBox4)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "教科"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Location = New System.Drawing.Point(50, 4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox4.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(215, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "処理する学期・科目をクリックして選び、[実行]を押して下さい"
        '
        'kGrid
        '
        Me.kGrid.AllowUserToAddRows = False
        Me.kGrid.AllowUserToDeleteRows = False
        Me.kGrid.AllowUserToResizeRows = False
        Me.kGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.kGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.kGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kGrid.Name = "kGrid"
        Me.kGrid.ReadOnly = True
        Me.kGrid.RowHeadersVisible = False
        Me.kGrid.RowTemplate.Height = 21
        Me.kGrid.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "学期"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListBox1)
        Me.GroupBox5.Controls.Add(Me.ListBox2)
        Me.GroupBox5.Controls.Add(Me.ListBox3)
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.Button4)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "選択した科目"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(8, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(206, 290)
        Me.ListBox1.TabIndex = 0
        '
        'ListBox2
        '
        Me.ListBox2.Location = New System.Drawing.Point(8, 320)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.Location = New System.Drawing.Point(8, 320)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(8, 318)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "クリア"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(114, 318)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 28)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "実行"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip2, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.TabIndex = 1
        Me.TableLayoutPanel1.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarChage, Me.ToolStripSeparator3, Me.ToolRank, Me.ToolStripLabel1, Me.ToolStripComboBox1, Me.ToolStripTextBox1, Me.ToolStripLabel3, Me.CmbSUM, Me.ToolBarPrint, Me.ToolBarAllBunpu, Me.ToolBarCopy})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolBarChage
        '
        Me.ToolBarChage.Name = "ToolBarChage"
        Me.ToolBarChage.Text = "科目の選択"
        Me.ToolBarChage.ToolTipText = "処理する科目を選び直します"
        '
        'ToolRank
        '
        Me.ToolRank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolRank.Name = "ToolRank"
        Me.ToolRank.Size = New System.Drawing.Size(75, 26)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "欠時"
        '
        'ToolStripComboBox1
        '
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
        Me.ToolStripTextBox1.Visible = False
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Text = "%を超す"
        Me.ToolStripLabel3.Visible = False
        '
        'CmbSUM
        '
        Me.CmbSUM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSUM.Items.AddRange(New Object() {"学期ごと", "累計", "年間合計"})
        Me.CmbSUM.Name = "CmbSUM"
        Me.CmbSUM.Size = New System.Drawing.Size(75, 26)
        Me.CmbSUM.ToolTipText = "欠時・遅刻の集計"
        '
        'ToolBarPrint
        '
        Me.ToolBarPrint.Name = "ToolBarPrint"
        Me.ToolBarPrint.Text = "印刷"
        '
        'ToolBarAllBunpu
        '
        Me.ToolBarAllBunpu.Name = "ToolBarAllBunpu"
        Me.ToolBarAllBunpu.Text = "全分布"
        Me.ToolBarAllBunpu.ToolTipText = "全科目の分布表を作成"
        '
        'ToolBarCopy
        '
        Me.ToolBarCopy.Name = "ToolBarCopy"
        Me.ToolBarCopy.Text = "表のコピー"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "クラス別一覧"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.FlowLayoutPanel1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.DataGridView1, 1, 1)
        Me.TableLayoutPanel2.SetRowSpan(Me.GroupBox2, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'GroupBox2
        '
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "クラス"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox3)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox4)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox5)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"評価", "欠時", "遅刻"})
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(10, 5, 3, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "合計"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "平均"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "単位計"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Text = "特記事項"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column8, Me.Column9})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.TabIndex = 1
        '
        'Column8
        '
        Me.Column8.HeaderText = "番号"
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        Me.Column9.HeaderText = "生徒氏名"
        Me.Column9.Name = "Column9"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピーToolStripMenuItem, Me.切り取りToolStripMenuItem, Me.貼り付けToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'コピーToolStripMenuItem
        '
        Me.コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        Me.コピーToolStripMenuItem.Text = "コピー"
        '
        '切り取りToolStripMenuItem
        '
        Me.切り取りToolStripMenuItem.Name = "切り取りToolStripMenuItem"
        Me.切り取りToolStripMenuItem.Text = "切り取り"
        '
        '貼り付けToolStripMenuItem
        '
        Me.貼り付けToolStripMenuItem.Name = "貼り付けToolStripMenuItem"
        Me.貼り付けToolStripMenuItem.Text = "貼り付け"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "検索および教科会議資料作成"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.FlowLayoutPanel4, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.fGrid, 1, 1)
        Me.TableLayoutPanel5.SetColumnSpan(Me.FlowLayoutPanel4, 2)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Controls.Add(Me.fComb)
        Me.FlowLayoutPanel4.Controls.Add(Me.CmbData)
        Me.FlowLayoutPanel4.Controls.Add(Me.Button1)
        Me.FlowLayoutPanel4.Controls.Add(Me.Button5)
        Me.FlowLayoutPanel4.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel4.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        '
        'fComb
        '
        Me.fComb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fComb.Items.AddRange(New Object() {"不認定科目を有する生徒", "平均値", "欠時オーバーの生徒", "欠時だけがある生徒", "修得単位数の過不足", "皆勤", "処理チェッカー", "中学", "部活動"})
        Me.fComb.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.fComb.Name = "fComb"
        Me.fComb.Size = New System.Drawing.Size(185, 21)
        Me.fComb.TabIndex = 1
        '
        'CmbData
        '
        Me.CmbData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbData.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.CmbData.Name = "CmbData"
        Me.CmbData.Size = New System.Drawing.Size(150, 21)
        Me.CmbData.TabIndex = 5
        Me.CmbData.Visible = False
        '
        'Button1
        '
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "検索実行"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(88, 26)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "マーク"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(170, 26)
        Me.Panel1.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(38, 20)
        Me.TextBox3.Text = "1.0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Margin = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "≦平均値≦"
        '
        'TextBox4
        '
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(38, 20)
        Me.TextBox4.Text = "3.5"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TextBox2)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(120, 26)
        Me.Panel4.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(31, 20)
        Me.TextBox2.Text = "30"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Margin = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "単位以外"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CkHyouka)
        Me.GroupBox1.Controls.Add(Me.CkKetsuji)
        Me.GroupBox1.Controls.Add(Me.CkChikoku)
        Me.GroupBox1.Controls.Add(Me.CkAve)
        Me.GroupBox1.Controls.Add(Me.CkKaokusu)
        Me.GroupBox1.Controls.Add(Me.CkTani)
        Me.GroupBox1.Controls.Add(Me.ListBox4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "表示"
        '
        'CkHyouka
        '
        Me.CkHyouka.AutoSize = True
        Me.CkHyouka.Checked = True
        Me.CkHyouka.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkHyouka.Enabled = False
        Me.CkHyouka.Location = New System.Drawing.Point(10, 20)
        Me.CkHyouka.Name = "CkHyouka"
        Me.CkHyouka.Text = "科目評価"
        Me.CkHyouka.UseVisualStyleBackColor = True
        '
        'CkKetsuji
        '
        Me.CkKetsuji.AutoSize = True
        Me.CkKetsuji.Checked = True
        Me.CkKetsuji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkKetsuji.Location = New System.Drawing.Point(10, 43)
        Me.CkKetsuji.Name = "CkKetsuji"
        Me.CkKetsuji.Text = "科目欠席"
        Me.CkKetsuji.UseVisualStyleBackColor = True
        '
        'CkChikoku
        '
        Me.CkChikoku.AutoSize = True
        Me.CkChikoku.Checked = True
        Me.CkChikoku.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkChikoku.Location = New System.Drawing.Point(10, 66)
        Me.CkChikoku.Name = "CkChikoku"
        Me.CkChikoku.Text = "科目遅刻"
        Me.CkChikoku.UseVisualStyleBackColor = True
        '
        'CkAve
        '
        Me.CkAve.AutoSize = True
        Me.CkAve.Location = New System.Drawing.Point(10, 102)
        Me.CkAve.Name = "CkAve"
        Me.CkAve.Text = "平均"
        Me.CkAve.UseVisualStyleBackColor = True
        '
        'CkKaokusu
        '
        Me.CkKaokusu.AutoSize = True
        Me.CkKaokusu.Location = New System.Drawing.Point(10, 125)
        Me.CkKaokusu.Name = "CkKaokusu"
        Me.CkKaokusu.Text = "科目数"
        Me.CkKaokusu.UseVisualStyleBackColor = True
        '
        'CkTani
        '
        Me.CkTani.AutoSize = True
        Me.CkTani.Location = New System.Drawing.Point(10, 148)
        Me.CkTani.Name = "CkTani"
        Me.CkTani.Text = "単位数"
        Me.CkTani.UseVisualStyleBackColor = True
        '
        'ListBox4
        '
        Me.ListBox4.Location = New System.Drawing.Point(6, 180)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Visible = False
        '
        'fGrid
        '
        Me.fGrid.AllowUserToAddRows = False
        Me.fGrid.AllowUserToDeleteRows = False
        Me.fGrid.AllowUserToResizeRows = False
        Me.fGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.RowHeadersVisible = False
        Me.fGrid.RowTemplate.Height = 21
        Me.fGrid.TabIndex = 4
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "成績伝票"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.ComboBox5)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(440, 180)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "成績伝票"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "科目"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Location = New System.Drawing.Point(60, 21)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox5.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(275, 23)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "印刷科目名を使用"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(60, 51)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox3.TabIndex = 1
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(275, 48)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(120, 26)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "プレビュー"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.FlowLayoutPanel8)
        Me.GroupBox4.Controls.Add(Me.FlowLayoutPanel7)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 85)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(226, 76)
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "余白(mm)"
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel8.Controls.Add(Me.TextBox5)
        Me.FlowLayoutPanel8.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel8.Controls.Add(Me.TextBox6)
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(2, 16)
        Me.FlowLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(200, 26)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "左"
        '
        'TextBox5
        '
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(54, 20)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "右"
        '
        'TextBox6
        '
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(54, 20)
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel7.Controls.Add(Me.TextBox7)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel7.Controls.Add(Me.TextBox8)
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(2, 42)
        Me.FlowLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(200, 26)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "上"
        '
        'TextBox7
        '
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(54, 20)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "下"
        '
        'TextBox8
        '
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(54, 20)
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "オプション"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.ComboBox2, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Button2, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.opGrid, 0, 1)
        Me.TableLayoutPanel8.SetColumnSpan(Me.opGrid, 2)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'ComboBox2
        '
        Me.ComboBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"評価の平均(単位数による重み付け)の書き込み", "欠時数の合計の書き込み", "遅刻数の合計の書き込み"})
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 24)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "書き込み"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'opGrid
        '
        Me.opGrid.AllowUserToAddRows = False
        Me.opGrid.AllowUserToDeleteRows = False
        Me.opGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.opGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column18, Me.Column19})
        Me.opGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.opGrid.Name = "opGrid"
        Me.opGrid.RowHeadersVisible = False
        Me.opGrid.RowTemplate.Height = 21
        Me.opGrid.TabIndex = 2
        '
        'Column7
        '
        Me.Column7.HeaderText = "科目"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 200
        '
        'Column18
        '
        Me.Column18.HeaderText = "集計する科目(1)"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 120
        '
        'Column19
        '
        Me.Column19.HeaderText = "書き込む科目(1)"
        Me.Column19.Name = "Column19"
        Me.Column19.Width = 120
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolButton1, Me.ToolNin, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.ToolLabel1, Me.ToolLabel2, Me.ToolLabel3, Me.ToolStripSeparator4, Me.ToolFind, Me.ProgressBar1})
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolButton1
        '
        Me.ToolButton1.Name = "ToolButton1"
        Me.ToolButton1.Text = "在籍.chk"
        Me.ToolButton1.ToolTipText = "処理チェッカーファイルを開きます"
        '
        'ToolNin
        '
        Me.ToolNin.Name = "ToolNin"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Text = "週数"
        '
        'ToolLabel1
        '
        Me.ToolLabel1.Name = "ToolLabel1"
        '
        'ToolLabel2
        '
        Me.ToolLabel2.Name = "ToolLabel2"
        '
        'ToolLabel3
        '
        Me.ToolLabel3.Name = "ToolLabel3"
        '
        'ToolFind
        '
        Me.ToolFind.Name = "ToolFind"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 22)
        Me.ProgressBar1.Visible = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Notxt
        '
        Me.Notxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Notxt.Location = New System.Drawing.Point(3, 3)
        Me.Notxt.Name = "Notxt"
        Me.Notxt.Size = New System.Drawing.Size(63, 19)
        Me.Notxt.Text = "101"
        '
        'kHyoutei2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "kHyoutei2"
        Me.Text = "資料作成"
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.FlowLayoutPanel8.ResumeLayout(False)
        Me.FlowLayoutPanel8.PerformLayout()
        Me.FlowLayoutPanel7.ResumeLayout(False)
        Me.FlowLayoutPanel7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        CType(Me.opGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
