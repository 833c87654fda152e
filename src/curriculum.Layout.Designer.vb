Partial Class curriculum
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.KGrid = New System.Windows.Forms.DataGridView()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ClGrid = New System.Windows.Forms.DataGridView()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.meiboBack = New System.Windows.Forms.FlowLayoutPanel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.sumGrid = New System.Windows.Forms.DataGridView()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.FindGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmbI = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CmbH = New System.Windows.Forms.ComboBox()
        Me.CmbG = New System.Windows.Forms.ComboBox()
        Me.CmbF = New System.Windows.Forms.ComboBox()
        Me.CmbE = New System.Windows.Forms.ComboBox()
        Me.CmbD = New System.Windows.Forms.ComboBox()
        Me.CmbC = New System.Windows.Forms.ComboBox()
        Me.CmbB = New System.Windows.Forms.ComboBox()
        Me.CmbA = New System.Windows.Forms.ComboBox()
        Me.CmbRuikei = New System.Windows.Forms.ComboBox()
        Me.CmbSex = New System.Windows.Forms.ComboBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.ClassGrid = New System.Windows.Forms.DataGridView()
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CBoxBunri = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CmbSei = New System.Windows.Forms.ComboBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.CmbCL = New System.Windows.Forms.ComboBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.seisekiGrid = New System.Windows.Forms.DataGridView()
        Me.FlowLayoutPanel8 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.FlowLayoutPanel9 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CmbGaku = New System.Windows.Forms.ComboBox()
        Me.CmbSeiseki = New System.Windows.Forms.ComboBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.fixGrid = New System.Windows.Forms.DataGridView()
        Me.Column32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel11 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel10 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.BanTxt = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pGrid = New System.Windows.Forms.DataGridView()
        Me.Column40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblGaku = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolBarPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarCopy = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Bar1 = New System.Windows.Forms.ProgressBar()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.KGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.ClGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.meiboBack.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.sumGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.FindGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.ClassGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.seisekiGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel8.SuspendLayout()
        Me.FlowLayoutPanel9.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.fixGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel11.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.FlowLayoutPanel10.SuspendLayout()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bar1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel4, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(829, 504)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TabControl1, 2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 29)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(823, 446)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.KGrid)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(815, 419)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "選択科目"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'KGrid
        '
        Me.KGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.KGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column10, Me.Column23, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        Me.KGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.KGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KGrid.Location = New System.Drawing.Point(0, 0)
        Me.KGrid.Name = "KGrid"
        Me.KGrid.RowTemplate.Height = 21
        Me.KGrid.Size = New System.Drawing.Size(815, 419)
        Me.KGrid.TabIndex = 0
        '
        'Column10
        '
        Me.Column10.HeaderText = "NO"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column10.Width = 25
        '
        'Column23
        '
        Me.Column23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column23.HeaderText = "類型"
        Me.Column23.Name = "Column23"
        Me.Column23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column23.Width = 41
        '
        'Column1
        '
        Me.Column1.HeaderText = "Ａ群"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "Ｂ群"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.HeaderText = "Ｃ群"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.HeaderText = "Ｄ群"
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        Me.Column5.HeaderText = "Ｅ群"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.HeaderText = "Ｆ群"
        Me.Column6.Name = "Column6"
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        Me.Column7.HeaderText = "Ｇ群"
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        Me.Column8.HeaderText = "Ｈ群"
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column9
        '
        Me.Column9.HeaderText = "Ｉ群"
        Me.Column9.Name = "Column9"
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCopy, Me.menuCut, Me.MenuPaste})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 70)
        '
        'MenuCopy
        '
        Me.MenuCopy.Name = "MenuCopy"
        Me.MenuCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.MenuCopy.Size = New System.Drawing.Size(155, 22)
        Me.MenuCopy.Text = "コピー"
        '
        'menuCut
        '
        Me.menuCut.Name = "menuCut"
        Me.menuCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.menuCut.Size = New System.Drawing.Size(155, 22)
        Me.menuCut.Text = "切り取り"
        '
        'MenuPaste
        '
        Me.MenuPaste.Name = "MenuPaste"
        Me.MenuPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.MenuPaste.Size = New System.Drawing.Size(155, 22)
        Me.MenuPaste.Text = "貼り付け"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(815, 419)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "クラス別選択科目一覧表"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ClGrid, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox9, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.FlowLayoutPanel5, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(815, 419)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'ComboBox3
        '
        Me.ComboBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(94, 21)
        Me.ComboBox3.TabIndex = 0
        '
        'ClGrid
        '
        Me.ClGrid.AllowUserToAddRows = False
        Me.ClGrid.AllowUserToDeleteRows = False
        Me.ClGrid.AllowUserToResizeColumns = False
        Me.ClGrid.AllowUserToResizeRows = False
        Me.ClGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ClGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column11, Me.Column12, Me.Column30, Me.Column22, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column25, Me.Column26, Me.Column27, Me.Column28, Me.Column35, Me.Column29, Me.Column31, Me.Column36, Me.Column52, Me.Column37, Me.Column38, Me.Column39})
        Me.ClGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ClGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClGrid.EnableHeadersVisualStyles = False
        Me.ClGrid.Location = New System.Drawing.Point(103, 33)
        Me.ClGrid.Name = "ClGrid"
        Me.ClGrid.RowHeadersVisible = False
        Me.ClGrid.RowTemplate.Height = 21
        Me.ClGrid.Size = New System.Drawing.Size(709, 383)
        Me.ClGrid.TabIndex = 0
        '
        'Column11
        '
        Me.Column11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column11.Frozen = True
        Me.Column11.HeaderText = "番号"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 60
        '
        'Column12
        '
        Me.Column12.Frozen = True
        Me.Column12.HeaderText = "氏名"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 120
        '
        'Column30
        '
        Me.Column30.HeaderText = ""
        Me.Column30.Name = "Column30"
        Me.Column30.ReadOnly = True
        Me.Column30.Width = 19
        '
        'Column22
        '
        Me.Column22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column22.HeaderText = "類型"
        Me.Column22.Name = "Column22"
        Me.Column22.Width = 60
        '
        'Column13
        '
        Me.Column13.HeaderText = "A群"
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 80
        '
        'Column14
        '
        Me.Column14.HeaderText = "B群"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 80
        '
        'Column15
        '
        Me.Column15.HeaderText = "C群"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 80
        '
        'Column16
        '
        Me.Column16.HeaderText = "D群"
        Me.Column16.Name = "Column16"
        Me.Column16.Width = 80
        '
        'Column17
        '
        Me.Column17.HeaderText = "E群"
        Me.Column17.Name = "Column17"
        Me.Column17.Width = 80
        '
        'Column18
        '
        Me.Column18.HeaderText = "F群"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 80
        '
        'Column19
        '
        Me.Column19.HeaderText = "G群"
        Me.Column19.Name = "Column19"
        Me.Column19.Width = 80
        '
        'Column20
        '
        Me.Column20.HeaderText = "H群"
        Me.Column20.Name = "Column20"
        Me.Column20.Width = 80
        '
        'Column21
        '
        Me.Column21.HeaderText = "I群"
        Me.Column21.Name = "Column21"
        Me.Column21.Width = 80
        '
        'Column25
        '
        Me.Column25.HeaderText = "1"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        Me.Column25.Width = 39
        '
        'Column26
        '
        Me.Column26.HeaderText = "2"
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        Me.Column26.Width = 39
        '
        'Column27
        '
        Me.Column27.HeaderText = "3"
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        Me.Column27.Width = 39
        '
        'Column28
        '
        Me.Column28.HeaderText = "部活動"
        Me.Column28.Name = "Column28"
        Me.Column28.ReadOnly = True
        Me.Column28.Width = 120
        '
        'Column35
        '
        Me.Column35.HeaderText = ""
        Me.Column35.Name = "Column35"
        Me.Column35.Width = 20
        '
        'Column29
        '
        Me.Column29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column29.HeaderText = "組"
        Me.Column29.Name = "Column29"
        Me.Column29.Width = 20
        '
        'Column31
        '
        Me.Column31.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column31.HeaderText = "番"
        Me.Column31.Name = "Column31"
        Me.Column31.ReadOnly = True
        Me.Column31.Width = 30
        '
        'Column36
        '
        Me.Column36.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column36.HeaderText = "メモ"
        Me.Column36.Name = "Column36"
        Me.Column36.ReadOnly = True
        '
        'Column52
        '
        Me.Column52.HeaderText = "特記事項"
        Me.Column52.Name = "Column52"
        Me.Column52.Width = 80
        '
        'Column37
        '
        Me.Column37.HeaderText = "１年"
        Me.Column37.Name = "Column37"
        Me.Column37.ReadOnly = True
        Me.Column37.Width = 56
        '
        'Column38
        '
        Me.Column38.HeaderText = "２年"
        Me.Column38.Name = "Column38"
        Me.Column38.ReadOnly = True
        Me.Column38.Width = 56
        '
        'Column39
        '
        Me.Column39.HeaderText = "３年"
        Me.Column39.Name = "Column39"
        Me.Column39.ReadOnly = True
        Me.Column39.Width = 56
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox8)
        Me.GroupBox9.Controls.Add(Me.Label3)
        Me.GroupBox9.Controls.Add(Me.ListBox4)
        Me.GroupBox9.Controls.Add(Me.CheckBox7)
        Me.GroupBox9.Controls.Add(Me.CheckBox6)
        Me.GroupBox9.Controls.Add(Me.CheckBox5)
        Me.GroupBox9.Controls.Add(Me.CheckBox4)
        Me.GroupBox9.Controls.Add(Me.CheckBox3)
        Me.GroupBox9.Controls.Add(Me.ListBox1)
        Me.GroupBox9.Controls.Add(Me.CheckBox2)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Location = New System.Drawing.Point(3, 33)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(94, 383)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "表示設定"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(6, 142)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox8.TabIndex = 8
        Me.CheckBox8.Text = "特記事項"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 201)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "同姓生徒"
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(1, 217)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(86, 121)
        Me.ListBox4.Sorted = True
        Me.ListBox4.TabIndex = 6
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(5, 162)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox7.TabIndex = 5
        Me.CheckBox7.Text = "生徒番号"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(6, 119)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox6.TabIndex = 4
        Me.CheckBox6.Text = "メモ"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(6, 96)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox5.TabIndex = 3
        Me.CheckBox5.Text = "新クラス"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(6, 73)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "部活動"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(6, 50)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "成績"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 346)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(88, 186)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 2
        Me.ListBox1.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(6, 27)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "選択科目"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox2)
        Me.FlowLayoutPanel5.Controls.Add(Me.meiboBack)
        Me.FlowLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(100, 0)
        Me.FlowLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(715, 30)
        Me.FlowLayoutPanel5.TabIndex = 6
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'meiboBack
        '
        Me.meiboBack.Controls.Add(Me.RadioButton1)
        Me.meiboBack.Controls.Add(Me.RadioButton2)
        Me.meiboBack.Controls.Add(Me.Button5)
        Me.meiboBack.Controls.Add(Me.ListBox5)
        Me.meiboBack.Location = New System.Drawing.Point(74, 0)
        Me.meiboBack.Margin = New System.Windows.Forms.Padding(0)
        Me.meiboBack.Name = "meiboBack"
        Me.meiboBack.Size = New System.Drawing.Size(595, 30)
        Me.meiboBack.TabIndex = 4
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 6)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "男女別50音順"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(118, 6)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(137, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "男女混合別50音順"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(261, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(184, 24)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "新クラス番号を書き込む"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ListBox5
        '
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Location = New System.Drawing.Point(451, 3)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(120, 17)
        Me.ListBox5.TabIndex = 3
        Me.ListBox5.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(815, 419)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "集計"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Button1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ComboBox1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.sumGrid, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox10, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(815, 419)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(123, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 24)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "実行"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"科目別集計", "パターン集計"})
        Me.ComboBox1.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(114, 21)
        Me.ComboBox1.TabIndex = 3
        '
        'sumGrid
        '
        Me.sumGrid.AllowUserToResizeColumns = False
        Me.sumGrid.AllowUserToResizeRows = False
        Me.sumGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.sumGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sumGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.sumGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sumGrid.Location = New System.Drawing.Point(123, 33)
        Me.sumGrid.Name = "sumGrid"
        Me.sumGrid.ReadOnly = True
        Me.sumGrid.RowHeadersVisible = False
        Me.sumGrid.RowTemplate.Height = 21
        Me.sumGrid.Size = New System.Drawing.Size(689, 383)
        Me.sumGrid.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.ListBox3)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.Location = New System.Drawing.Point(3, 33)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(114, 383)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "選択科目群"
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(5, 331)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(138, 30)
        Me.ListBox3.Sorted = True
        Me.ListBox3.TabIndex = 0
        Me.ListBox3.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(815, 419)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "検索"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 187.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.FindGrid, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.FlowLayoutPanel2, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.FlowLayoutPanel3, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(815, 419)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'FindGrid
        '
        Me.FindGrid.AllowUserToAddRows = False
        Me.FindGrid.AllowUserToDeleteRows = False
        Me.FindGrid.AllowUserToResizeColumns = False
        Me.FindGrid.AllowUserToResizeRows = False
        Me.FindGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.FindGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.FindGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column24, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        Me.FindGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FindGrid.Location = New System.Drawing.Point(190, 33)
        Me.FindGrid.Name = "FindGrid"
        Me.FindGrid.RowHeadersVisible = False
        Me.FindGrid.RowTemplate.Height = 21
        Me.FindGrid.Size = New System.Drawing.Size(622, 383)
        Me.FindGrid.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "番号"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "氏名"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'Column24
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column24.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column24.Frozen = True
        Me.Column24.HeaderText = ""
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        Me.Column24.Width = 19
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "類型"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "A群"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.ToolTipText = "選択科目一覧"
        Me.DataGridViewTextBoxColumn4.Width = 53
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "B群"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.Width = 53
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "C群"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 53
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "D群"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 53
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "E群"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 53
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "F群"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 53
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "G群"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 53
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "H群"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 53
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "I群"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 53
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmbI)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.CmbH)
        Me.GroupBox1.Controls.Add(Me.CmbG)
        Me.GroupBox1.Controls.Add(Me.CmbF)
        Me.GroupBox1.Controls.Add(Me.CmbE)
        Me.GroupBox1.Controls.Add(Me.CmbD)
        Me.GroupBox1.Controls.Add(Me.CmbC)
        Me.GroupBox1.Controls.Add(Me.CmbB)
        Me.GroupBox1.Controls.Add(Me.CmbA)
        Me.GroupBox1.Controls.Add(Me.CmbRuikei)
        Me.GroupBox1.Controls.Add(Me.CmbSex)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(181, 383)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "検索条件"
        '
        'CmbI
        '
        Me.CmbI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbI.FormattingEnabled = True
        Me.CmbI.Location = New System.Drawing.Point(7, 325)
        Me.CmbI.Name = "CmbI"
        Me.CmbI.Size = New System.Drawing.Size(161, 21)
        Me.CmbI.TabIndex = 13
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(7, 76)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "ORで検索"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CmbH
        '
        Me.CmbH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbH.FormattingEnabled = True
        Me.CmbH.Location = New System.Drawing.Point(7, 297)
        Me.CmbH.Name = "CmbH"
        Me.CmbH.Size = New System.Drawing.Size(161, 21)
        Me.CmbH.TabIndex = 12
        '
        'CmbG
        '
        Me.CmbG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbG.FormattingEnabled = True
        Me.CmbG.Location = New System.Drawing.Point(7, 269)
        Me.CmbG.Name = "CmbG"
        Me.CmbG.Size = New System.Drawing.Size(161, 21)
        Me.CmbG.TabIndex = 11
        '
        'CmbF
        '
        Me.CmbF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbF.FormattingEnabled = True
        Me.CmbF.Location = New System.Drawing.Point(7, 241)
        Me.CmbF.Name = "CmbF"
        Me.CmbF.Size = New System.Drawing.Size(161, 21)
        Me.CmbF.TabIndex = 10
        '
        'CmbE
        '
        Me.CmbE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbE.FormattingEnabled = True
        Me.CmbE.Location = New System.Drawing.Point(7, 212)
        Me.CmbE.Name = "CmbE"
        Me.CmbE.Size = New System.Drawing.Size(161, 21)
        Me.CmbE.TabIndex = 9
        '
        'CmbD
        '
        Me.CmbD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbD.FormattingEnabled = True
        Me.CmbD.Location = New System.Drawing.Point(7, 184)
        Me.CmbD.Name = "CmbD"
        Me.CmbD.Size = New System.Drawing.Size(161, 21)
        Me.CmbD.TabIndex = 8
        '
        'CmbC
        '
        Me.CmbC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbC.FormattingEnabled = True
        Me.CmbC.Location = New System.Drawing.Point(7, 156)
        Me.CmbC.Name = "CmbC"
        Me.CmbC.Size = New System.Drawing.Size(161, 21)
        Me.CmbC.TabIndex = 7
        '
        'CmbB
        '
        Me.CmbB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbB.FormattingEnabled = True
        Me.CmbB.Location = New System.Drawing.Point(7, 128)
        Me.CmbB.Name = "CmbB"
        Me.CmbB.Size = New System.Drawing.Size(161, 21)
        Me.CmbB.TabIndex = 6
        '
        'CmbA
        '
        Me.CmbA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbA.FormattingEnabled = True
        Me.CmbA.Location = New System.Drawing.Point(7, 100)
        Me.CmbA.Name = "CmbA"
        Me.CmbA.Size = New System.Drawing.Size(161, 21)
        Me.CmbA.TabIndex = 5
        '
        'CmbRuikei
        '
        Me.CmbRuikei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRuikei.FormattingEnabled = True
        Me.CmbRuikei.Location = New System.Drawing.Point(7, 48)
        Me.CmbRuikei.Name = "CmbRuikei"
        Me.CmbRuikei.Size = New System.Drawing.Size(161, 21)
        Me.CmbRuikei.TabIndex = 4
        '
        'CmbSex
        '
        Me.CmbSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSex.FormattingEnabled = True
        Me.CmbSex.Location = New System.Drawing.Point(7, 20)
        Me.CmbSex.Name = "CmbSex"
        Me.CmbSex.Size = New System.Drawing.Size(161, 21)
        Me.CmbSex.TabIndex = 3
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Button3)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel2.Controls.Add(Me.ComboBox7)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button16)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(190, 3)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(622, 24)
        Me.FlowLayoutPanel2.TabIndex = 4
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(71, 25)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "マーク"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(74, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 27)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "該当人数"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(143, 3)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox7.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(209, 6)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "に固定"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(261, 0)
        Me.Button16.Margin = New System.Windows.Forms.Padding(0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(51, 25)
        Me.Button16.TabIndex = 7
        Me.Button16.Text = "登録"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.Button4)
        Me.FlowLayoutPanel3.Controls.Add(Me.Button2)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(181, 24)
        Me.FlowLayoutPanel3.TabIndex = 5
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(0, 0)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(87, 25)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "条件クリア"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(87, 0)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 25)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "実行"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(815, 419)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "クラス分け"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.ClassGrid, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.FlowLayoutPanel6, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.FlowLayoutPanel7, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox11, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(815, 419)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'ClassGrid
        '
        Me.ClassGrid.AllowUserToResizeColumns = False
        Me.ClassGrid.AllowUserToResizeRows = False
        Me.ClassGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ClassGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ClassGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ClassGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClassGrid.Location = New System.Drawing.Point(283, 33)
        Me.ClassGrid.Name = "ClassGrid"
        Me.ClassGrid.RowHeadersVisible = False
        Me.ClassGrid.RowTemplate.Height = 21
        Me.ClassGrid.Size = New System.Drawing.Size(529, 383)
        Me.ClassGrid.TabIndex = 0
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.Controls.Add(Me.ComboBox4)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(280, 0)
        Me.FlowLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(535, 30)
        Me.FlowLayoutPanel6.TabIndex = 3
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"新クラス編成表", "新クラス科目別集計表"})
        Me.ComboBox4.Location = New System.Drawing.Point(3, 5)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(162, 21)
        Me.ComboBox4.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(176, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Label4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(241, 8)
        Me.Label6.Margin = New System.Windows.Forms.Padding(8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Label6"
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.Controls.Add(Me.GroupBox3)
        Me.FlowLayoutPanel7.Controls.Add(Me.GroupBox5)
        Me.FlowLayoutPanel7.Controls.Add(Me.GroupBox2)
        Me.FlowLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.TableLayoutPanel5.SetRowSpan(Me.FlowLayoutPanel7, 2)
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(160, 419)
        Me.FlowLayoutPanel7.TabIndex = 4
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.CBoxBunri)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.ComboBox6)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Button10)
        Me.GroupBox3.Controls.Add(Me.Button11)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(150, 171)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "クラスを決定する"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(133, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(21, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "人"
        Me.Label22.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox7.Location = New System.Drawing.Point(95, 35)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(32, 20)
        Me.TextBox7.TabIndex = 13
        Me.TextBox7.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(7, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 15)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "決定する類型"
        '
        'CBoxBunri
        '
        Me.CBoxBunri.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxBunri.FormattingEnabled = True
        Me.CBoxBunri.Location = New System.Drawing.Point(7, 35)
        Me.CBoxBunri.Name = "CBoxBunri"
        Me.CBoxBunri.Size = New System.Drawing.Size(82, 21)
        Me.CBoxBunri.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(61, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "人以下"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"0", "1", "2"})
        Me.ComboBox6.Location = New System.Drawing.Point(6, 77)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(49, 21)
        Me.ComboBox6.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(6, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 15)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "定員との誤差"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(5, 104)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(140, 36)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "実行"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(5, 143)
        Me.Button11.Margin = New System.Windows.Forms.Padding(0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(140, 25)
        Me.Button11.TabIndex = 7
        Me.Button11.Text = "中止"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button6)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 180)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(150, 56)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "検索"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(6, 19)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(136, 25)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "新クラス未決定者"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CmbSei)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.CmbCL)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 242)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(150, 85)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "決定クラスの消去"
        '
        'CmbSei
        '
        Me.CmbSei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSei.FormattingEnabled = True
        Me.CmbSei.Items.AddRange(New Object() {"全員", "男子", "女子"})
        Me.CmbSei.Location = New System.Drawing.Point(95, 50)
        Me.CmbSei.Name = "CmbSei"
        Me.CmbSei.Size = New System.Drawing.Size(49, 21)
        Me.CmbSei.TabIndex = 3
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(6, 19)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(140, 25)
        Me.Button8.TabIndex = 1
        Me.Button8.Text = "消去"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'CmbCL
        '
        Me.CmbCL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCL.FormattingEnabled = True
        Me.CmbCL.Location = New System.Drawing.Point(6, 50)
        Me.CmbCL.Name = "CmbCL"
        Me.CmbCL.Size = New System.Drawing.Size(83, 21)
        Me.CmbCL.TabIndex = 2
        '
        'GroupBox11
        '
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox11.Location = New System.Drawing.Point(163, 3)
        Me.GroupBox11.Name = "GroupBox11"
        Me.TableLayoutPanel5.SetRowSpan(Me.GroupBox11, 2)
        Me.GroupBox11.Size = New System.Drawing.Size(114, 413)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "対象となる群"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(815, 419)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "成績分布"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.seisekiGrid, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.FlowLayoutPanel8, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.FlowLayoutPanel9, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(815, 419)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'seisekiGrid
        '
        Me.seisekiGrid.AllowUserToResizeColumns = False
        Me.seisekiGrid.AllowUserToResizeRows = False
        Me.seisekiGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.seisekiGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.seisekiGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.seisekiGrid.Location = New System.Drawing.Point(163, 33)
        Me.seisekiGrid.Name = "seisekiGrid"
        Me.seisekiGrid.RowHeadersVisible = False
        Me.seisekiGrid.RowTemplate.Height = 21
        Me.seisekiGrid.Size = New System.Drawing.Size(649, 383)
        Me.seisekiGrid.TabIndex = 0
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel8.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel8.Controls.Add(Me.ListBox2)
        Me.FlowLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(160, 0)
        Me.FlowLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(655, 30)
        Me.FlowLayoutPanel8.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(141, 30)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "新クラス成績分布表"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(150, 9)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 9, 3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Label7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(205, 3)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(65, 17)
        Me.ListBox2.Sorted = True
        Me.ListBox2.TabIndex = 4
        Me.ListBox2.Visible = False
        '
        'FlowLayoutPanel9
        '
        Me.FlowLayoutPanel9.Controls.Add(Me.GroupBox4)
        Me.FlowLayoutPanel9.Controls.Add(Me.Button12)
        Me.FlowLayoutPanel9.Controls.Add(Me.Button7)
        Me.FlowLayoutPanel9.Controls.Add(Me.GroupBox6)
        Me.FlowLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel9.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel9.Name = "FlowLayoutPanel9"
        Me.TableLayoutPanel6.SetRowSpan(Me.FlowLayoutPanel9, 2)
        Me.FlowLayoutPanel9.Size = New System.Drawing.Size(154, 413)
        Me.FlowLayoutPanel9.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CmbGaku)
        Me.GroupBox4.Controls.Add(Me.CmbSeiseki)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(150, 82)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "成績の選択"
        '
        'CmbGaku
        '
        Me.CmbGaku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGaku.FormattingEnabled = True
        Me.CmbGaku.Location = New System.Drawing.Point(23, 19)
        Me.CmbGaku.Name = "CmbGaku"
        Me.CmbGaku.Size = New System.Drawing.Size(99, 21)
        Me.CmbGaku.TabIndex = 1
        '
        'CmbSeiseki
        '
        Me.CmbSeiseki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSeiseki.FormattingEnabled = True
        Me.CmbSeiseki.Items.AddRange(New Object() {"1学期成績", "2学期成績", "3学期成績"})
        Me.CmbSeiseki.Location = New System.Drawing.Point(23, 46)
        Me.CmbSeiseki.Name = "CmbSeiseki"
        Me.CmbSeiseki.Size = New System.Drawing.Size(99, 21)
        Me.CmbSeiseki.TabIndex = 0
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(3, 91)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(148, 27)
        Me.Button12.TabIndex = 2
        Me.Button12.Text = "調整"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(3, 124)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(148, 27)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "中止"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button14)
        Me.GroupBox6.Controls.Add(Me.Button13)
        Me.GroupBox6.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 157)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(150, 186)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "対象クラス"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(78, 50)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(68, 25)
        Me.Button14.TabIndex = 2
        Me.Button14.Text = "全解除"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(78, 19)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(68, 25)
        Me.Button13.TabIndex = 1
        Me.Button13.Text = "全選択"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(3, 19)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(69, 154)
        Me.CheckedListBox1.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(815, 419)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "オプション"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 400.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label18, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.fixGrid, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label19, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.FlowLayoutPanel11, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.DataGridView1, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Button19, 1, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(809, 413)
        Me.TableLayoutPanel8.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(394, 24)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "事前にクラスを決定しておく生徒"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fixGrid
        '
        Me.fixGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fixGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column32, Me.Column33, Me.Column34})
        Me.fixGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.fixGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fixGrid.Location = New System.Drawing.Point(3, 57)
        Me.fixGrid.Name = "fixGrid"
        Me.fixGrid.RowTemplate.Height = 21
        Me.fixGrid.Size = New System.Drawing.Size(394, 353)
        Me.fixGrid.TabIndex = 0
        '
        'Column32
        '
        Me.Column32.HeaderText = "生徒番号"
        Me.Column32.Name = "Column32"
        Me.Column32.Width = 88
        '
        'Column33
        '
        Me.Column33.HeaderText = "氏名"
        Me.Column33.Name = "Column33"
        Me.Column33.ReadOnly = True
        Me.Column33.Width = 60
        '
        'Column34
        '
        Me.Column34.HeaderText = "新ｸﾗｽ"
        Me.Column34.Name = "Column34"
        Me.Column34.Width = 67
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(403, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(403, 24)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "新クラス番号の変更"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel11
        '
        Me.FlowLayoutPanel11.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel11.Controls.Add(Me.Button17)
        Me.FlowLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel11.Location = New System.Drawing.Point(0, 24)
        Me.FlowLayoutPanel11.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel11.Name = "FlowLayoutPanel11"
        Me.FlowLayoutPanel11.Size = New System.Drawing.Size(400, 30)
        Me.FlowLayoutPanel11.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(334, 30)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "生徒番号を入力後、固定する新ｸﾗｽ番号を入力して追加します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "新ｸﾗｽ番号＝0でリストから削除されま" &
    "す"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(340, 0)
        Me.Button17.Margin = New System.Windows.Forms.Padding(0)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(56, 29)
        Me.Button17.TabIndex = 2
        Me.Button17.Text = "削除"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column50, Me.Column51})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(403, 57)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(403, 353)
        Me.DataGridView1.TabIndex = 0
        '
        'Column50
        '
        Me.Column50.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column50.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column50.HeaderText = "新クラス"
        Me.Column50.Name = "Column50"
        Me.Column50.ReadOnly = True
        Me.Column50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column50.Width = 120
        '
        'Column51
        '
        Me.Column51.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column51.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column51.HeaderText = "変更後のクラス"
        Me.Column51.Name = "Column51"
        Me.Column51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column51.Width = 130
        '
        'Button19
        '
        Me.Button19.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button19.Location = New System.Drawing.Point(713, 24)
        Me.Button19.Margin = New System.Windows.Forms.Padding(0)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(96, 29)
        Me.Button19.TabIndex = 4
        Me.Button19.Text = "実行"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage8.Location = New System.Drawing.Point(4, 23)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(815, 419)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "選択確認票"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 147.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox3, 1, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox2, 1, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.FlowLayoutPanel10, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label17, 0, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.pGrid, 1, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.ComboBox8, 1, 9)
        Me.TableLayoutPanel7.Controls.Add(Me.Label20, 0, 9)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox4, 1, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox5, 1, 8)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox1, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox6, 1, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.Label16, 0, 2)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.Padding = New System.Windows.Forms.Padding(3)
        Me.TableLayoutPanel7.RowCount = 10
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(815, 419)
        Me.TableLayoutPanel7.TabIndex = 3
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox3.Location = New System.Drawing.Point(552, 210)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(257, 20)
        Me.TextBox3.TabIndex = 9
        Me.TextBox3.Text = "平成　　　年　　　　月　　　　日"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Location = New System.Drawing.Point(153, 184)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(656, 20)
        Me.TextBox2.TabIndex = 8
        Me.TextBox2.Text = "上記の類型・選択科目について確認しました"
        '
        'FlowLayoutPanel10
        '
        Me.TableLayoutPanel7.SetColumnSpan(Me.FlowLayoutPanel10, 2)
        Me.FlowLayoutPanel10.Controls.Add(Me.ComboBox9)
        Me.FlowLayoutPanel10.Controls.Add(Me.BanTxt)
        Me.FlowLayoutPanel10.Controls.Add(Me.Label23)
        Me.FlowLayoutPanel10.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel10.Controls.Add(Me.Button9)
        Me.FlowLayoutPanel10.Controls.Add(Me.Button18)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox9)
        Me.FlowLayoutPanel10.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel10.Name = "FlowLayoutPanel10"
        Me.FlowLayoutPanel10.Size = New System.Drawing.Size(738, 26)
        Me.FlowLayoutPanel10.TabIndex = 1
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(61, 21)
        Me.ComboBox9.TabIndex = 20
        '
        'BanTxt
        '
        Me.BanTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BanTxt.Location = New System.Drawing.Point(70, 3)
        Me.BanTxt.Name = "BanTxt"
        Me.BanTxt.Size = New System.Drawing.Size(36, 20)
        Me.BanTxt.TabIndex = 19
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(112, 6)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(21, 13)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "番"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(139, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(146, 26)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "生徒氏名"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Button9.Location = New System.Drawing.Point(288, 0)
        Me.Button9.Margin = New System.Windows.Forms.Padding(0)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(26, 24)
        Me.Button9.TabIndex = 14
        Me.Button9.Text = "<<"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Button18.Location = New System.Drawing.Point(314, 0)
        Me.Button18.Margin = New System.Windows.Forms.Padding(0)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(26, 24)
        Me.Button18.TabIndex = 15
        Me.Button18.Text = ">>"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(343, 5)
        Me.CheckBox9.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(96, 17)
        Me.CheckBox9.TabIndex = 18
        Me.CheckBox9.Text = "写真を表示"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Location = New System.Drawing.Point(6, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(141, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "選択状況"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pGrid
        '
        Me.pGrid.AllowUserToAddRows = False
        Me.pGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.pGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.pGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column40, Me.Column41, Me.Column42, Me.Column43, Me.Column44, Me.Column45, Me.Column46, Me.Column47, Me.Column48, Me.Column49})
        Me.pGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pGrid.Location = New System.Drawing.Point(153, 104)
        Me.pGrid.Name = "pGrid"
        Me.pGrid.ReadOnly = True
        Me.pGrid.RowHeadersVisible = False
        Me.pGrid.RowTemplate.Height = 21
        Me.pGrid.Size = New System.Drawing.Size(656, 74)
        Me.pGrid.TabIndex = 5
        '
        'Column40
        '
        Me.Column40.HeaderText = "類型"
        Me.Column40.Name = "Column40"
        Me.Column40.ReadOnly = True
        Me.Column40.Width = 60
        '
        'Column41
        '
        Me.Column41.HeaderText = "Ａ"
        Me.Column41.Name = "Column41"
        Me.Column41.ReadOnly = True
        Me.Column41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column41.Width = 27
        '
        'Column42
        '
        Me.Column42.HeaderText = "Ｂ"
        Me.Column42.Name = "Column42"
        Me.Column42.ReadOnly = True
        Me.Column42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column42.Width = 27
        '
        'Column43
        '
        Me.Column43.HeaderText = "Ｃ"
        Me.Column43.Name = "Column43"
        Me.Column43.ReadOnly = True
        Me.Column43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column43.Width = 27
        '
        'Column44
        '
        Me.Column44.HeaderText = "Ｄ"
        Me.Column44.Name = "Column44"
        Me.Column44.ReadOnly = True
        Me.Column44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column44.Width = 27
        '
        'Column45
        '
        Me.Column45.HeaderText = "Ｅ"
        Me.Column45.Name = "Column45"
        Me.Column45.ReadOnly = True
        Me.Column45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column45.Width = 27
        '
        'Column46
        '
        Me.Column46.HeaderText = "Ｆ"
        Me.Column46.Name = "Column46"
        Me.Column46.ReadOnly = True
        Me.Column46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column46.Width = 27
        '
        'Column47
        '
        Me.Column47.HeaderText = "Ｇ"
        Me.Column47.Name = "Column47"
        Me.Column47.ReadOnly = True
        Me.Column47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column47.Width = 27
        '
        'Column48
        '
        Me.Column48.HeaderText = "Ｈ"
        Me.Column48.Name = "Column48"
        Me.Column48.ReadOnly = True
        Me.Column48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column48.Width = 27
        '
        'Column49
        '
        Me.Column49.HeaderText = "Ｉ"
        Me.Column49.Name = "Column49"
        Me.Column49.ReadOnly = True
        Me.Column49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column49.Width = 27
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"1人", "2人", "3人", "4人", "5人"})
        Me.ComboBox8.Location = New System.Drawing.Point(153, 380)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox8.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 384)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3, 7, 3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(133, 13)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "１枚に印刷する人数"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox4.Location = New System.Drawing.Point(552, 236)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(257, 20)
        Me.TextBox4.TabIndex = 10
        Me.TextBox4.Text = "保護者氏名　　　　　　　　　　印"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox5.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox5.Location = New System.Drawing.Point(552, 262)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(257, 20)
        Me.TextBox5.TabIndex = 11
        Me.TextBox5.Text = "（署名は自筆でお願いします）"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(153, 52)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(656, 20)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "類型・選択科目確認票"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox6.Location = New System.Drawing.Point(595, 78)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(214, 20)
        Me.TextBox6.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Location = New System.Drawing.Point(6, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(141, 26)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "タイトル"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Button15)
        Me.TabPage9.Controls.Add(Me.Label8)
        Me.TabPage9.Controls.Add(Me.Label9)
        Me.TabPage9.Controls.Add(Me.LblGaku)
        Me.TabPage9.Controls.Add(Me.ComboBox5)
        Me.TabPage9.Location = New System.Drawing.Point(4, 23)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(815, 419)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "学年変更"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(48, 130)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(90, 57)
        Me.Button15.TabIndex = 4
        Me.Button15.Text = "変更"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(45, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(259, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "この管理ファイルの学年を設定します。"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(149, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "に変更します"
        '
        'LblGaku
        '
        Me.LblGaku.AutoSize = True
        Me.LblGaku.Location = New System.Drawing.Point(45, 61)
        Me.LblGaku.Name = "LblGaku"
        Me.LblGaku.Size = New System.Drawing.Size(49, 13)
        Me.LblGaku.TabIndex = 1
        Me.LblGaku.Text = "Label9"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(48, 94)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(95, 21)
        Me.ComboBox5.TabIndex = 2
        '
        'FlowLayoutPanel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.FlowLayoutPanel1, 2)
        Me.FlowLayoutPanel1.Controls.Add(Me.ToolStrip1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(829, 26)
        Me.FlowLayoutPanel1.TabIndex = 4
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox1, Me.ToolBarPrint, Me.ToolBarCopy})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(257, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(150, 25)
        '
        'ToolBarPrint
        '
        Me.ToolBarPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarPrint.Name = "ToolBarPrint"
        Me.ToolBarPrint.Size = New System.Drawing.Size(35, 22)
        Me.ToolBarPrint.Text = "印刷"
        '
        'ToolBarCopy
        '
        Me.ToolBarCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarCopy.Name = "ToolBarCopy"
        Me.ToolBarCopy.Size = New System.Drawing.Size(58, 22)
        Me.ToolBarCopy.Text = "表のコピー"
        Me.ToolBarCopy.ToolTipText = "表のコピー"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(257, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(551, 25)
        Me.Panel1.TabIndex = 2
        Me.Panel1.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "処理クラス"
        '
        'Bar1
        '
        Me.Bar1.Location = New System.Drawing.Point(679, 478)
        Me.Bar1.Margin = New System.Windows.Forms.Padding(0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(150, 18)
        Me.Bar1.TabIndex = 1
        Me.Bar1.Visible = False
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel4.Controls.Add(Me.LinkLabel1)
        Me.FlowLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(0, 478)
        Me.FlowLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(679, 26)
        Me.FlowLayoutPanel4.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(52, 5)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(119, 13)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "選択群の名称変更"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrintDocument1
        '
        '
        'PrintDocument2
        '
        '
        'curriculum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(829, 504)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "curriculum"
        Me.Text = "選択科目・クラス分け"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.KGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.ClGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.meiboBack.ResumeLayout(False)
        Me.meiboBack.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.sumGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.FindGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.ClassGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.FlowLayoutPanel6.PerformLayout()
        Me.FlowLayoutPanel7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.seisekiGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel8.ResumeLayout(False)
        Me.FlowLayoutPanel8.PerformLayout()
        Me.FlowLayoutPanel9.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.fixGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel11.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.FlowLayoutPanel10.ResumeLayout(False)
        Me.FlowLayoutPanel10.PerformLayout()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
