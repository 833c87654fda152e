Partial Class Card
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label28 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Button7 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button9 As Button
    Friend WithEvents Label30 As Label
    Friend WithEvents TxtTani As TextBox
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents Button8 As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 枠の挿入下ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents 枠の削除ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Column20 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents Column21 As DataGridViewTextBoxColumn
    Friend WithEvents Column19 As DataGridViewTextBoxColumn
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents BanTxt As TextBox
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents この枠に全員同じ値を書き込むToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents FlowLayoutPanel6 As FlowLayoutPanel
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Column26 As DataGridViewTextBoxColumn
    Friend WithEvents Column27 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolBarCode As ToolStripDropDownButton
    Friend WithEvents 学級役員ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 部活動ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 中学校ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 担任所見ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolBarPrint As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents ToolBarFind As ToolStripDropDownButton
    Friend WithEvents 評定を有するものToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 単位数の過不足ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 評定平均値ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button4 As Button

    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolBarFind = New System.Windows.Forms.ToolStripDropDownButton()
        Me.評定を有するものToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.単位数の過不足ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.評定平均値ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.単位数0の科目を有するものToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ヵ年皆勤生徒ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarCode = New System.Windows.Forms.ToolStripDropDownButton()
        Me.学級役員ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.部活動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中学校ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.総合的な学習ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.担任所見ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Bar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.BanTxt = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txtkana = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.枠の挿入下ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.枠の削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.この枠に全員同じ値を書き込むToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtTani = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Grid2 = New System.Windows.Forms.DataGridView()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LabelToku = New System.Windows.Forms.Label()
        Me.Grid4 = New System.Windows.Forms.DataGridView()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Grid3 = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Grid5 = New System.Windows.Forms.DataGridView()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.hGrid = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Textkensabi = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBikou = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextToku = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextCOM = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator2, Me.ToolBarFind, Me.ToolBarCode, Me.ToolStripButton3, Me.ToolStripButton2, Me.ToolBarPrint, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.ToolStripTextBox1, Me.ToolStripSeparator3, Me.Bar1})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "在籍.chk"
        Me.ToolStripButton1.ToolTipText = "処理チェッカーファイルを開く"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolBarFind.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.評定を有するものToolStripMenuItem, Me.単位数の過不足ToolStripMenuItem, Me.評定平均値ToolStripMenuItem, Me.単位数0の科目を有するものToolStripMenuItem, Me.ToolStripMenuItem4, Me.ヵ年皆勤生徒ToolStripMenuItem})
        Me.ToolBarFind.Name = "ToolBarFind"
        Me.ToolBarFind.Text = "検索"
        Me.評定を有するものToolStripMenuItem.Name = "評定を有するものToolStripMenuItem"
        Me.評定を有するものToolStripMenuItem.Text = "評定を有するもの"
        Me.単位数の過不足ToolStripMenuItem.Name = "単位数の過不足ToolStripMenuItem"
        Me.単位数の過不足ToolStripMenuItem.Text = "単位数の過不足"
        Me.評定平均値ToolStripMenuItem.Name = "評定平均値ToolStripMenuItem"
        Me.評定平均値ToolStripMenuItem.Text = "評定平均値"
        Me.単位数0の科目を有するものToolStripMenuItem.Name = "単位数0の科目を有するものToolStripMenuItem"
        Me.単位数0の科目を有するものToolStripMenuItem.Text = "単位数0の科目を有するもの"
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ヵ年皆勤生徒ToolStripMenuItem.Name = "ヵ年皆勤生徒ToolStripMenuItem"
        Me.ヵ年皆勤生徒ToolStripMenuItem.Text = "３ヵ年皆勤生徒"
        Me.ToolBarCode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.学級役員ToolStripMenuItem, Me.部活動ToolStripMenuItem, Me.中学校ToolStripMenuItem, Me.総合的な学習ToolStripMenuItem, Me.担任所見ToolStripMenuItem})
        Me.ToolBarCode.Name = "ToolBarCode"
        Me.ToolBarCode.Text = "一覧表"
        Me.学級役員ToolStripMenuItem.Name = "学級役員ToolStripMenuItem"
        Me.学級役員ToolStripMenuItem.Text = "学級役員"
        Me.部活動ToolStripMenuItem.Name = "部活動ToolStripMenuItem"
        Me.部活動ToolStripMenuItem.Text = "部活動"
        Me.中学校ToolStripMenuItem.Name = "中学校ToolStripMenuItem"
        Me.中学校ToolStripMenuItem.Text = "中学校"
        Me.総合的な学習ToolStripMenuItem.Name = "総合的な学習ToolStripMenuItem"
        Me.総合的な学習ToolStripMenuItem.Text = "総合的な学習"
        Me.担任所見ToolStripMenuItem.Name = "担任所見ToolStripMenuItem"
        Me.担任所見ToolStripMenuItem.Text = "担任所見"
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "担任所見"
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "指導要録"
        Me.ToolBarPrint.Name = "ToolBarPrint"
        Me.ToolBarPrint.Text = "調査書の印刷"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "住所規定値"
        Me.ToolStripTextBox1.AutoSize = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(160, 25)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Visible = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label22, Me.ComboBox1, Me.ComboBox3, Me.BanTxt, Me.Label42, Me.Button2, Me.Button3, Me.LinkLabel1, Me.CheckBox1, Me.Button4})
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(920, 32)
        Me.Label22.AutoSize = True
        Me.Label22.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "学年・組・番号"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(80, 20)
        Me.BanTxt.Name = "BanTxt"
        Me.BanTxt.Size = New System.Drawing.Size(40, 19)
        Me.Label42.AutoSize = True
        Me.Label42.Margin = New System.Windows.Forms.Padding(0, 8, 3, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "番"
        Me.Button2.Name = "Button2"
        Me.Button2.Visible = False
        Me.Button3.Name = "Button3"
        Me.Button3.Visible = False
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(12, 6, 12, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Text = "氏名"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "写真"
        Me.Button4.AutoSize = True
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "部活動名の書込み"
        Me.Button4.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "個人データ"
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Txtkana, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ComboBox5, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox18, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox14, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox15, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox16, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox17, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox19, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox21, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox20, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label41, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox8, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBox2, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox22, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox23, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.ComboBox4, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox4, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox3, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label43, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox9, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label44, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox10, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox4, 0, 12)
        Me.TableLayoutPanel1.SetColumnSpan(Me.TextBox20, 3)
        Me.TableLayoutPanel1.SetColumnSpan(Me.TextBox8, 3)
        Me.TableLayoutPanel1.SetColumnSpan(Me.CheckBox2, 3)
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox4, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 13
        Me.Label23.Text = "氏名"
        Me.Label24.Text = "ふりがな"
        Me.Label28.Text = "性別"
        Me.Label8.Text = "生年月日"
        Me.Label9.AutoSize = True
        Me.Label10.Text = "入学年月日"
        Me.Label11.Text = "入学区分"
        Me.Label27.Text = "卒業"
        Me.Label12.Text = "卒業区分"
        Me.Label13.Text = "郵便番号"
        Me.Label14.Text = "電話番号"
        Me.Label15.Text = "住所"
        Me.Label41.Text = "住所２"
        Me.Label16.Text = "保護者氏名"
        Me.Label17.Text = "保護者ふりがな"
        Me.Label18.Text = "出身中学校"
        Me.Label1.Text = "要録用中学校名"
        Me.Label2.Text = "進路先"
        Me.Label43.Text = "学部"
        Me.Label44.Text = "学科"
        Me.TxtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtName.ReadOnly = True
        Me.Txtkana.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txtkana.ReadOnly = True
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Items.AddRange(New Object() {"", "男", "女"})
        Me.TextBox18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox18.ReadOnly = True
        Me.TextBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox15.ReadOnly = True
        Me.TextBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox16.ReadOnly = True
        Me.TextBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox17.ReadOnly = True
        Me.TextBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox19.ReadOnly = True
        Me.TextBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox21.ReadOnly = True
        Me.TextBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox20.ReadOnly = True
        Me.TextBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox2.AutoSize = True
        Me.TextBox22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox22.ReadOnly = True
        Me.TextBox23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox23.ReadOnly = True
        Me.ComboBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Enabled = False
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.Tag = "47"
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Tag = "46"
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox9.ReadOnly = True
        Me.TextBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox10.ReadOnly = True
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.TextBox6)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.TextBox7)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(600, 50)
        Me.GroupBox4.Text = "通称名（特記事項 w）"
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 22)
        Me.Label39.Text = "ふりがな"
        Me.TextBox6.Location = New System.Drawing.Point(70, 18)
        Me.TextBox6.Size = New System.Drawing.Size(200, 19)
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(290, 22)
        Me.Label40.Text = "氏名"
        Me.TextBox7.Location = New System.Drawing.Point(330, 18)
        Me.TextBox7.Size = New System.Drawing.Size(200, 19)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "評定・単位数"
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Name = "TabControl2"
        Me.TabPage9.Controls.Add(Me.DataGridView1)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Text = "評定・単位数"
        Me.TabPage10.Controls.Add(Me.GroupBox1)
        Me.TabPage10.Controls.Add(Me.Button1)
        Me.TabPage10.Controls.Add(Me.Button7)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Text = "データ修正"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnCount = 11
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Columns(1).HeaderText = "教科"
        Me.DataGridView1.Columns(1).ReadOnly = True
        Me.DataGridView1.Columns(2).HeaderText = "科目"
        Me.DataGridView1.Columns(2).ReadOnly = True
        Me.DataGridView1.Columns(2).Width = 170
        Me.DataGridView1.Columns(3).HeaderText = "1年評定"
        Me.DataGridView1.Columns(3).Width = 60
        Me.DataGridView1.Columns(4).HeaderText = "単位"
        Me.DataGridView1.Columns(4).Width = 40
        Me.DataGridView1.Columns(5).HeaderText = "2年評定"
        Me.DataGridView1.Columns(5).Width = 60
        Me.DataGridView1.Columns(6).HeaderText = "単位"
        Me.DataGridView1.Columns(6).Width = 40
        Me.DataGridView1.Columns(7).HeaderText = "3年評定"
        Me.DataGridView1.Columns(7).Width = 60
        Me.DataGridView1.Columns(8).HeaderText = "単位"
        Me.DataGridView1.Columns(8).Width = 40
        Me.DataGridView1.Columns(9).HeaderText = "計"
        Me.DataGridView1.Columns(9).Width = 40
        Me.DataGridView1.Columns(9).ReadOnly = True
        Me.DataGridView1.Columns(10).HeaderText = "備考（ダブルクリックで登録）"
        Me.DataGridView1.Columns(10).ReadOnly = True
        Me.DataGridView1.Columns(10).Width = 240
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.枠の挿入下ToolStripMenuItem, Me.ToolStripMenuItem2, Me.枠の削除ToolStripMenuItem, Me.ToolStripMenuItem3, Me.この枠に全員同じ値を書き込むToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "枠の挿入(上)"
        Me.枠の挿入下ToolStripMenuItem.Name = "枠の挿入下ToolStripMenuItem"
        Me.枠の挿入下ToolStripMenuItem.Text = "枠の挿入(下)"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.枠の削除ToolStripMenuItem.Name = "枠の削除ToolStripMenuItem"
        Me.枠の削除ToolStripMenuItem.Text = "枠の削除"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.この枠に全員同じ値を書き込むToolStripMenuItem.Name = "この枠に全員同じ値を書き込むToolStripMenuItem"
        Me.この枠に全員同じ値を書き込むToolStripMenuItem.Text = "この枠に全員同じ値を書き込む"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox6)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.TxtTani)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 90)
        Me.GroupBox1.Text = "科目の一括書き込み（処理チェッカーの生徒・現学年）"
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Location = New System.Drawing.Point(12, 24)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(200, 20)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(230, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "単位数"
        Me.TxtTani.Location = New System.Drawing.Point(280, 24)
        Me.TxtTani.Name = "TxtTani"
        Me.TxtTani.Size = New System.Drawing.Size(40, 19)
        Me.Button8.Location = New System.Drawing.Point(340, 22)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(240, 24)
        Me.Button8.Text = "単位数を書き込む"
        Me.Button9.Location = New System.Drawing.Point(340, 54)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(240, 24)
        Me.Button9.Text = "評定・単位数を削除する"
        Me.Button1.Location = New System.Drawing.Point(8, 110)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(360, 28)
        Me.Button1.Text = "現学年の評定・単位数を全員分削除する"
        Me.Button7.Location = New System.Drawing.Point(8, 146)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(360, 28)
        Me.Button7.Text = "評定平均値を計算し直す（処理チェッカーの生徒）"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Grid2)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.Grid1)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "評定平均値"
        Me.Grid2.AllowUserToAddRows = False
        Me.Grid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column26, Me.Column27})
        Me.Grid2.Location = New System.Drawing.Point(8, 8)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.ReadOnly = True
        Me.Grid2.RowHeadersVisible = False
        Me.Grid2.Size = New System.Drawing.Size(300, 440)
        Me.Column26.HeaderText = "教科"
        Me.Column26.Name = "Column26"
        Me.Column26.Width = 160
        Me.Column27.HeaderText = "評定平均値"
        Me.Column27.Name = "Column27"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(330, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "全体の評定平均値"
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!)
        Me.Label3.Location = New System.Drawing.Point(340, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "0.0"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(330, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "学習成績概評の人数（処理チェッカーの生徒）"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(330, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "区分"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ComboBox2.Location = New System.Drawing.Point(370, 104)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(60, 20)
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column11, Me.Column12})
        Me.Grid1.Location = New System.Drawing.Point(330, 132)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.Size = New System.Drawing.Size(200, 170)
        Me.Column11.HeaderText = "概評"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 60
        Me.Column12.HeaderText = "人数"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 80
        Me.Button5.Name = "Button5"
        Me.Button5.Visible = False
        Me.Button6.Name = "Button6"
        Me.Button6.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.Grid4)
        Me.TabPage3.Controls.Add(Me.FlowLayoutPanel3)
        Me.TabPage3.Controls.Add(Me.Grid3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "出欠・特別活動"
        Me.Grid3.AllowUserToAddRows = False
        Me.Grid3.ColumnCount = 4
        Me.Grid3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid3.Name = "Grid3"
        Me.Grid3.ReadOnly = True
        Me.Grid3.RowHeadersVisible = False
        Me.Grid3.Size = New System.Drawing.Size(900, 160)
        Me.Grid3.Columns(0).HeaderText = "出欠の記録"
        Me.Grid3.Columns(0).Width = 200
        Me.Grid3.Columns(1).HeaderText = "1年"
        Me.Grid3.Columns(2).HeaderText = "2年"
        Me.Grid3.Columns(3).HeaderText = "3年"
        Me.FlowLayoutPanel3.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(900, 100)
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "出欠の備考"
        Me.Grid4.AllowUserToAddRows = False
        Me.Grid4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column17, Me.Column20, Me.Column18, Me.Column21, Me.Column19})
        Me.Grid4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Grid4.Name = "Grid4"
        Me.Grid4.ReadOnly = True
        Me.Grid4.RowHeadersVisible = False
        Me.Grid4.Size = New System.Drawing.Size(440, 200)
        Me.Column17.HeaderText = "学年"
        Me.Column17.Name = "Column17"
        Me.Column17.Width = 50
        Me.Column20.HeaderText = "コード"
        Me.Column20.Name = "Column20"
        Me.Column20.Width = 45
        Me.Column18.HeaderText = "学級役員"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 130
        Me.Column21.HeaderText = "コード"
        Me.Column21.Name = "Column21"
        Me.Column21.Width = 45
        Me.Column19.HeaderText = "部活動"
        Me.Column19.Name = "Column19"
        Me.Column19.Width = 150
        Me.GroupBox2.Controls.Add(Me.FlowLayoutPanel6)
        Me.GroupBox2.Controls.Add(Me.LabelToku)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "特別活動の記録"
        Me.FlowLayoutPanel6.AutoScroll = True
        Me.FlowLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.LabelToku.AutoSize = True
        Me.LabelToku.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelToku.Name = "LabelToku"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "指導上参考となる諸事項"
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label26, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label29, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label47, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label25, 0, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.Label19.Name = "Label19"
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "(1)学習における特徴等 (2)行動の特徴，特技等"
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "(3)部活動，ボランティア活動等 (4)取得資格，検定等"
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "(5)その他"
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "1年"
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "2年"
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "3年"
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(900, 110)
        Me.GroupBox3.Text = "備考"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox8)
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage7.Controls.Add(Me.FlowLayoutPanel2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "総合的な学習の時間"
        Me.GroupBox8.Controls.Add(Me.Grid5)
        Me.GroupBox8.Controls.Add(Me.LinkLabel2)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Text = "総合的な学習の時間（評価文のコード）"
        Me.Grid5.AllowUserToAddRows = False
        Me.Grid5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column22, Me.Column3, Me.Column25, Me.Column24})
        Me.Grid5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid5.Name = "Grid5"
        Me.Grid5.RowHeadersVisible = False
        Me.Column22.HeaderText = "学年"
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        Me.Column22.Width = 80
        Me.Column3.HeaderText = "テーマ"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 200
        Me.Column25.HeaderText = "コード"
        Me.Column25.Name = "Column25"
        Me.Column25.Width = 50
        Me.Column24.HeaderText = "評価"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        Me.Column24.Width = 500
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Text = "評価文のコード表"
        Me.Label37.AutoSize = True
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "学年ごとに評価文のコード番号を入力します"
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox1, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox2, 1, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(900, 240)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "活動内容"
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "評価"
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "共通内容"
        Me.TextBox1.Multiline = True
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Name = "TextBox1"
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "共通評価"
        Me.TextBox2.Multiline = True
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.Name = "TextBox2"
        Me.FlowLayoutPanel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label46, Me.Button11, Me.Button12, Me.Button14, Me.Button13})
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(900, 34)
        Me.Label46.AutoSize = True
        Me.Label46.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "処理チェッカーの生徒に："
        Me.Button11.AutoSize = True
        Me.Button11.Name = "Button11"
        Me.Button11.Text = "共通内容を書き込む"
        Me.Button12.AutoSize = True
        Me.Button12.Name = "Button12"
        Me.Button12.Text = "共通評価を書き込む"
        Me.Button14.AutoSize = True
        Me.Button14.Name = "Button14"
        Me.Button14.Text = "コードの評価を書き込む"
        Me.Button13.AutoSize = True
        Me.Button13.Name = "Button13"
        Me.Button13.Text = "内容・評価を削除する"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label36)
        Me.TabPage8.Controls.Add(Me.TextBox5)
        Me.TabPage8.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "特記事項"
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "入学時の学年（転入学・編入学）"
        Me.TextBox5.Location = New System.Drawing.Point(200, 8)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(200, 19)
        Me.TextBox5.Tag = "48"
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(8, 40)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "就職・健康"
        Me.GroupBox6.Controls.Add(Me.TextCOM)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(400, 400)
        Me.GroupBox6.Text = "就職用　長所・推薦事由等"
        Me.TextCOM.Multiline = True
        Me.TextCOM.Name = "TextCOM"
        Me.TextCOM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextCOM.Size = New System.Drawing.Size(390, 500)
        Me.TextCOM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.hGrid)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.Textkensabi)
        Me.GroupBox5.Controls.Add(Me.Button10)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.TextBikou)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Text = "健康の状況"
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "身体状況"
        Me.hGrid.AllowUserToAddRows = False
        Me.hGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.hGrid.Location = New System.Drawing.Point(8, 36)
        Me.hGrid.Name = "hGrid"
        Me.hGrid.RowHeadersVisible = False
        Me.hGrid.Size = New System.Drawing.Size(250, 180)
        Me.Column1.HeaderText = "項目"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column2.HeaderText = "値"
        Me.Column2.Name = "Column2"
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 228)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "検査日"
        Me.Textkensabi.Location = New System.Drawing.Point(56, 224)
        Me.Textkensabi.Name = "Textkensabi"
        Me.Textkensabi.Size = New System.Drawing.Size(100, 19)
        Me.Button10.AutoSize = True
        Me.Button10.Location = New System.Drawing.Point(160, 222)
        Me.Button10.Name = "Button10"
        Me.Button10.Text = "全員に書き込む"
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(8, 258)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "備考"
        Me.TextBikou.Location = New System.Drawing.Point(8, 276)
        Me.TextBikou.Multiline = True
        Me.TextBikou.Name = "TextBikou"
        Me.TextBikou.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox7.Controls.Add(Me.TextToku)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Location = New System.Drawing.Point(270, 18)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(220, 340)
        Me.GroupBox7.Text = "特記事項"
        Me.TextToku.Multiline = True
        Me.TextToku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextToku.Name = "TextToku"
        Me.Label35.AutoSize = True
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "健康状況の特記事項"
        '
        'Card
        '
        Me.ClientSize = New System.Drawing.Size(920, 640)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Card"
        Me.Text = "生徒個人カード"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
