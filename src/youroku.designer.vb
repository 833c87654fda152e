<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class youroku
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolBarSelect = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolBarPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarPrintSet = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolComboBoxAB = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.CmbFont = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.yGrid = New System.Windows.Forms.DataGridView()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtGrad = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.CheckName = New System.Windows.Forms.CheckBox()
        Me.Checksogo = New System.Windows.Forms.CheckBox()
        Me.Checktoku = New System.Windows.Forms.CheckBox()
        Me.Checksidou = New System.Windows.Forms.CheckBox()
        Me.Checkab1 = New System.Windows.Forms.CheckBox()
        Me.Checkab2 = New System.Windows.Forms.CheckBox()
        Me.Checkab3 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.yGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarSelect, Me.ToolStripSeparator1, Me.ToolBarPreview, Me.ToolBarPrint, Me.ToolBarPrintSet, Me.ToolBarCombo, Me.ToolComboBoxAB, Me.ToolStripComboBox1, Me.ToolStripLabel1, Me.CmbFont, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(960, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'ToolBarSelect
        '
        Me.ToolBarSelect.Name = "ToolBarSelect"
        Me.ToolBarSelect.Size = New System.Drawing.Size(63, 22)
        Me.ToolBarSelect.Text = "生徒選択"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolBarPreview
        '
        Me.ToolBarPreview.Name = "ToolBarPreview"
        Me.ToolBarPreview.Size = New System.Drawing.Size(63, 22)
        Me.ToolBarPreview.Text = "プレビュー"
        '
        'ToolBarPrint
        '
        Me.ToolBarPrint.Name = "ToolBarPrint"
        Me.ToolBarPrint.Size = New System.Drawing.Size(39, 22)
        Me.ToolBarPrint.Text = "印刷"
        '
        'ToolBarPrintSet
        '
        Me.ToolBarPrintSet.Name = "ToolBarPrintSet"
        Me.ToolBarPrintSet.Size = New System.Drawing.Size(63, 22)
        Me.ToolBarPrintSet.Text = "印刷設定"
        Me.ToolBarPrintSet.ToolTipText = "このページの余白"
        '
        'ToolBarCombo
        '
        Me.ToolBarCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolBarCombo.Name = "ToolBarCombo"
        Me.ToolBarCombo.Size = New System.Drawing.Size(180, 25)
        Me.ToolBarCombo.ToolTipText = "プリンタ"
        '
        'ToolComboBoxAB
        '
        Me.ToolComboBoxAB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolComboBoxAB.Items.AddRange(New Object() {"A4", "B4"})
        Me.ToolComboBoxAB.Name = "ToolComboBoxAB"
        Me.ToolComboBoxAB.Size = New System.Drawing.Size(50, 25)
        Me.ToolComboBoxAB.ToolTipText = "用紙"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"片面", "両面"})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(60, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripLabel1.Text = "文字サイズ"
        '
        'CmbFont
        '
        Me.CmbFont.Name = "CmbFont"
        Me.CmbFont.Size = New System.Drawing.Size(36, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(39, 22)
        Me.ToolStripButton1.Text = "標準"
        Me.ToolStripButton1.ToolTipText = "文字サイズを標準に戻す"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DataGridView1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(960, 535)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' SelectDisp and Card add a third value ("1") to each row; Mono's Rows.Add throws where a
        ' grid has fewer columns than values, so a hidden column takes it.
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "Column18", .Visible = False}})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(214, 529)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "番号"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.HeaderText = "氏名"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 130
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(223, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(734, 529)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtGrad)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.CheckBox7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(726, 503)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "様式１（学籍に関する記録）"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "様式１の表面：学籍の記録"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "表題"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(110, 30)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(400, 19)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "高等学校生徒指導要録"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.ComboBox1)
        Me.GroupBox8.Controls.Add(Me.CheckBox4)
        Me.GroupBox8.Controls.Add(Me.CheckBox3)
        Me.GroupBox8.Controls.Add(Me.yGrid)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 58)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(600, 160)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "年度・校長・ホームルーム担任"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "第1学年の年度"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(100, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(60, 20)
        Me.ComboBox1.TabIndex = 1
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(190, 22)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "担任名を印字"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(320, 22)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "校長"
        '
        'yGrid
        '
        Me.yGrid.AllowUserToAddRows = False
        Me.yGrid.AllowUserToDeleteRows = False
        Me.yGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.yGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column14, Me.Column15, Me.Column16, Me.Column3})
        Me.yGrid.Location = New System.Drawing.Point(10, 48)
        Me.yGrid.Name = "yGrid"
        Me.yGrid.RowHeadersVisible = False
        Me.yGrid.RowTemplate.Height = 21
        Me.yGrid.Size = New System.Drawing.Size(580, 100)
        Me.yGrid.TabIndex = 4
        '
        'Column14
        '
        Me.Column14.HeaderText = "年度"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 120
        '
        'Column15
        '
        Me.Column15.HeaderText = "学年"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 50
        '
        'Column16
        '
        Me.Column16.HeaderText = "校長氏名"
        Me.Column16.Name = "Column16"
        Me.Column16.Width = 180
        '
        'Column3
        '
        Me.Column3.HeaderText = "ホームルーム担任者氏名"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 200
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 232)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "入学前の経歴"
        '
        'txtGrad
        '
        Me.txtGrad.Location = New System.Drawing.Point(110, 228)
        Me.txtGrad.Name = "txtGrad"
        Me.txtGrad.Size = New System.Drawing.Size(150, 19)
        Me.txtGrad.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(270, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "中学校名＋"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(350, 228)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(150, 19)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Text = "卒業"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox7)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 258)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(600, 50)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "保護者の現住所"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(10, 20)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(580, 19)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.Text = "生徒の欄に同じ"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(8, 318)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(300, 16)
        Me.CheckBox2.TabIndex = 9
        Me.CheckBox2.Text = "生年月日は特記事項（z）の表記で印字"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(8, 342)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox7.TabIndex = 10
        Me.CheckBox7.Text = "通称名"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.CheckBox10)
        Me.TabPage2.Controls.Add(Me.CheckBox6)
        Me.TabPage2.Controls.Add(Me.CheckBox5)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.Grid1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(726, 503)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "様式１（修得単位数の記録）"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "様式１の裏面：各教科・科目等の修得単位数の記録"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(8, 30)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox10.TabIndex = 1
        Me.CheckBox10.Text = "氏名を印字"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(120, 30)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox6.TabIndex = 2
        Me.CheckBox6.Text = "単位数を印字しない"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(270, 30)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox5.TabIndex = 3
        Me.CheckBox5.Text = "留学の欄に斜線"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(420, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 24)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "既定値"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column13, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column17})
        Me.Grid1.Location = New System.Drawing.Point(8, 56)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.RowTemplate.Height = 21
        Me.Grid1.Size = New System.Drawing.Size(710, 440)
        Me.Grid1.TabIndex = 5
        '
        'Column13
        '
        Me.Column13.HeaderText = "No"
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 30
        '
        'Column4
        '
        Me.Column4.HeaderText = "教科"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 90
        '
        'Column5
        '
        Me.Column5.HeaderText = "科目"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 160
        '
        'Column6
        '
        Me.Column6.HeaderText = "1年"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 40
        '
        'Column7
        '
        Me.Column7.HeaderText = "単位"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 40
        '
        'Column8
        '
        Me.Column8.HeaderText = "2年"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 40
        '
        'Column9
        '
        Me.Column9.HeaderText = "単位"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 40
        '
        'Column10
        '
        Me.Column10.HeaderText = "3年"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 40
        '
        'Column11
        '
        Me.Column11.HeaderText = "単位"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 40
        '
        'Column12
        '
        Me.Column12.HeaderText = "計"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 40
        '
        'Column17
        '
        Me.Column17.HeaderText = "備考"
        Me.Column17.Name = "Column17"
        Me.Column17.Width = 140
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.CheckBox1)
        Me.TabPage4.Controls.Add(Me.CheckBox8)
        Me.TabPage4.Controls.Add(Me.CheckBox9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(726, 503)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "様式２（表）"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(300, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "様式２の表面：各教科・科目等の学習の記録"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 32)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(300, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "専門教科の欄は「※」と注記で示す"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(8, 56)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(300, 16)
        Me.CheckBox8.TabIndex = 2
        Me.CheckBox8.Text = "修得単位数の計を印字しない"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(8, 80)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(300, 16)
        Me.CheckBox9.TabIndex = 3
        Me.CheckBox9.Text = "総合的な学習の時間のテーマを備考に印字"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.CheckName)
        Me.TabPage5.Controls.Add(Me.Checksogo)
        Me.TabPage5.Controls.Add(Me.Checktoku)
        Me.TabPage5.Controls.Add(Me.Checksidou)
        Me.TabPage5.Controls.Add(Me.Checkab1)
        Me.TabPage5.Controls.Add(Me.Checkab2)
        Me.TabPage5.Controls.Add(Me.Checkab3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(726, 503)
        Me.TabPage5.TabIndex = 3
        Me.TabPage5.Text = "様式２（裏）"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'CheckName
        '
        Me.CheckName.AutoSize = True
        Me.CheckName.Checked = True
        Me.CheckName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckName.Location = New System.Drawing.Point(8, 8)
        Me.CheckName.Name = "CheckName"
        Me.CheckName.Size = New System.Drawing.Size(200, 16)
        Me.CheckName.TabIndex = 0
        Me.CheckName.Text = "生徒氏名"
        '
        'Checksogo
        '
        Me.Checksogo.AutoSize = True
        Me.Checksogo.Checked = True
        Me.Checksogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checksogo.Location = New System.Drawing.Point(8, 32)
        Me.Checksogo.Name = "Checksogo"
        Me.Checksogo.Size = New System.Drawing.Size(200, 16)
        Me.Checksogo.TabIndex = 1
        Me.Checksogo.Text = "総合的な学習の時間の記録"
        '
        'Checktoku
        '
        Me.Checktoku.AutoSize = True
        Me.Checktoku.Checked = True
        Me.Checktoku.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checktoku.Location = New System.Drawing.Point(8, 56)
        Me.Checktoku.Name = "Checktoku"
        Me.Checktoku.Size = New System.Drawing.Size(200, 16)
        Me.Checktoku.TabIndex = 2
        Me.Checktoku.Text = "特別活動の記録"
        '
        'Checksidou
        '
        Me.Checksidou.AutoSize = True
        Me.Checksidou.Checked = True
        Me.Checksidou.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checksidou.Location = New System.Drawing.Point(8, 80)
        Me.Checksidou.Name = "Checksidou"
        Me.Checksidou.Size = New System.Drawing.Size(300, 16)
        Me.Checksidou.TabIndex = 3
        Me.Checksidou.Text = "総合所見及び指導上参考となる諸事項"
        '
        'Checkab1
        '
        Me.Checkab1.AutoSize = True
        Me.Checkab1.Checked = True
        Me.Checkab1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checkab1.Location = New System.Drawing.Point(8, 104)
        Me.Checkab1.Name = "Checkab1"
        Me.Checkab1.Size = New System.Drawing.Size(200, 16)
        Me.Checkab1.TabIndex = 4
        Me.Checkab1.Text = "出欠の記録（第１学年）"
        '
        'Checkab2
        '
        Me.Checkab2.AutoSize = True
        Me.Checkab2.Checked = True
        Me.Checkab2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checkab2.Location = New System.Drawing.Point(8, 128)
        Me.Checkab2.Name = "Checkab2"
        Me.Checkab2.Size = New System.Drawing.Size(200, 16)
        Me.Checkab2.TabIndex = 5
        Me.Checkab2.Text = "出欠の記録（第２学年）"
        '
        'Checkab3
        '
        Me.Checkab3.AutoSize = True
        Me.Checkab3.Checked = True
        Me.Checkab3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checkab3.Location = New System.Drawing.Point(8, 152)
        Me.Checkab3.Name = "Checkab3"
        Me.Checkab3.Size = New System.Drawing.Size(200, 16)
        Me.Checkab3.TabIndex = 6
        Me.Checkab3.Text = "出欠の記録（第３学年）"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "指導要録"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(500, 720)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'youroku
        '
        Me.ClientSize = New System.Drawing.Size(960, 560)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "youroku"
        Me.Text = "指導要録の印刷"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.yGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents yGrid As System.Windows.Forms.DataGridView
    Friend WithEvents txtGrad As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Checksogo As System.Windows.Forms.CheckBox
    Friend WithEvents Checksidou As System.Windows.Forms.CheckBox
    Friend WithEvents Checkab1 As System.Windows.Forms.CheckBox
    Friend WithEvents Checktoku As System.Windows.Forms.CheckBox
    Friend WithEvents CheckName As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Checkab3 As System.Windows.Forms.CheckBox
    Friend WithEvents Checkab2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolBarPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolBarPrintSet As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarSelect As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolComboBoxAB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmbFont As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
End Class
