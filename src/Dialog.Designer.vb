<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog
    Inherits System.Windows.Forms.Form

    '覆写窗体以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dialog))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.sexTxt = New System.Windows.Forms.TextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtGaku3 = New System.Windows.Forms.TextBox()
        Me.txtGaku2 = New System.Windows.Forms.TextBox()
        Me.txtGaku1 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TxtGakki3 = New System.Windows.Forms.TextBox()
        Me.TxtGakki2 = New System.Windows.Forms.TextBox()
        Me.txtGakki1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Radiogakki2 = New System.Windows.Forms.RadioButton()
        Me.RadioGakki1 = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TxtBukatsu = New System.Windows.Forms.TextBox()
        Me.TxtYakuinn = New System.Windows.Forms.TextBox()
        Me.TxtChugaku = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ck8 = New System.Windows.Forms.CheckBox()
        Me.ck7 = New System.Windows.Forms.CheckBox()
        Me.ck6 = New System.Windows.Forms.CheckBox()
        Me.ck5 = New System.Windows.Forms.CheckBox()
        Me.TxtAB4 = New System.Windows.Forms.TextBox()
        Me.TxtAB3 = New System.Windows.Forms.TextBox()
        Me.TxtAB2 = New System.Windows.Forms.TextBox()
        Me.TxtAB1 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioHR3 = New System.Windows.Forms.RadioButton()
        Me.RadioHR2 = New System.Windows.Forms.RadioButton()
        Me.RadioHR1 = New System.Windows.Forms.RadioButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Ck評定１ = New System.Windows.Forms.CheckBox()
        Me.Ck認定記述 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.wGrid = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Ck５段階 = New System.Windows.Forms.CheckBox()
        Me.Ck伝票遅刻 = New System.Windows.Forms.CheckBox()
        Me.Ck伝票特記 = New System.Windows.Forms.CheckBox()
        Me.Ck教科主任 = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Ck特記事項 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Ck皆勤 = New System.Windows.Forms.CheckBox()
        Me.CkZero = New System.Windows.Forms.CheckBox()
        Me.CK4 = New System.Windows.Forms.CheckBox()
        Me.CkUnder = New System.Windows.Forms.CheckBox()
        Me.CK3 = New System.Windows.Forms.CheckBox()
        Me.CkOver = New System.Windows.Forms.CheckBox()
        Me.Ck不認定 = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Ck副校長 = New System.Windows.Forms.CheckBox()
        Me.Ck一覧遅刻欄 = New System.Windows.Forms.CheckBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Ck下罫線 = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Ck評定 = New System.Windows.Forms.CheckBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Ck担任所見 = New System.Windows.Forms.CheckBox()
        Me.Ck遅刻 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Ck学年末 = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Ck科目欠時 = New System.Windows.Forms.CheckBox()
        Me.Ck科目Zero = New System.Windows.Forms.CheckBox()
        Me.Ck保護者欄 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Ck総合評価 = New System.Windows.Forms.CheckBox()
        Me.Ck役員 = New System.Windows.Forms.CheckBox()
        Me.Ck部活 = New System.Windows.Forms.CheckBox()
        Me.Ck特別記録 = New System.Windows.Forms.CheckBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LblColor = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.wGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(450, 273)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "更新"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(606, 267)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(598, 241)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "学年・学期"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.DataGridView2)
        Me.GroupBox11.Location = New System.Drawing.Point(258, 11)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(132, 224)
        Me.GroupBox11.TabIndex = 15
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "クラスの名称"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column3})
        Me.DataGridView2.Location = New System.Drawing.Point(6, 18)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 21
        Me.DataGridView2.Size = New System.Drawing.Size(120, 200)
        Me.DataGridView2.TabIndex = 3
        '
        'Column2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.HeaderText = "NO"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 30
        '
        'Column3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.HeaderText = "名称"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 60
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox2)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Controls.Add(Me.Label26)
        Me.GroupBox9.Controls.Add(Me.sexTxt)
        Me.GroupBox9.Controls.Add(Me.RadioButton1)
        Me.GroupBox9.Controls.Add(Me.RadioButton2)
        Me.GroupBox9.Location = New System.Drawing.Point(396, 11)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(193, 144)
        Me.GroupBox9.TabIndex = 13
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "生徒名簿"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(35, 112)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(147, 16)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "マークは名前の前に付ける"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(46, 90)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 12)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "(再起動後に有効)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(29, 75)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(96, 12)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "男子に付けるマーク"
        Me.Label26.Visible = False
        '
        'sexTxt
        '
        Me.sexTxt.Location = New System.Drawing.Point(134, 68)
        Me.sexTxt.MaxLength = 1
        Me.sexTxt.Name = "sexTxt"
        Me.sexTxt.Size = New System.Drawing.Size(21, 19)
        Me.sexTxt.TabIndex = 5
        Me.sexTxt.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "男女別50音順"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 51)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "男女混合別50音順"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtGaku3)
        Me.GroupBox8.Controls.Add(Me.txtGaku2)
        Me.GroupBox8.Controls.Add(Me.txtGaku1)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 11)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(121, 98)
        Me.GroupBox8.TabIndex = 14
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "学年の名称"
        '
        'txtGaku3
        '
        Me.txtGaku3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGaku3.Location = New System.Drawing.Point(16, 68)
        Me.txtGaku3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtGaku3.Name = "txtGaku3"
        Me.txtGaku3.Size = New System.Drawing.Size(89, 19)
        Me.txtGaku3.TabIndex = 2
        '
        'txtGaku2
        '
        Me.txtGaku2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGaku2.Location = New System.Drawing.Point(16, 41)
        Me.txtGaku2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtGaku2.Name = "txtGaku2"
        Me.txtGaku2.Size = New System.Drawing.Size(89, 19)
        Me.txtGaku2.TabIndex = 1
        '
        'txtGaku1
        '
        Me.txtGaku1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGaku1.Location = New System.Drawing.Point(16, 16)
        Me.txtGaku1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtGaku1.Name = "txtGaku1"
        Me.txtGaku1.Size = New System.Drawing.Size(89, 19)
        Me.txtGaku1.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TxtGakki3)
        Me.GroupBox5.Controls.Add(Me.TxtGakki2)
        Me.GroupBox5.Controls.Add(Me.txtGakki1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Radiogakki2)
        Me.GroupBox5.Controls.Add(Me.RadioGakki1)
        Me.GroupBox5.Location = New System.Drawing.Point(135, 11)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(117, 185)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "学期制"
        '
        'TxtGakki3
        '
        Me.TxtGakki3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtGakki3.Location = New System.Drawing.Point(12, 151)
        Me.TxtGakki3.Name = "TxtGakki3"
        Me.TxtGakki3.Size = New System.Drawing.Size(83, 19)
        Me.TxtGakki3.TabIndex = 5
        '
        'TxtGakki2
        '
        Me.TxtGakki2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtGakki2.Location = New System.Drawing.Point(12, 125)
        Me.TxtGakki2.Name = "TxtGakki2"
        Me.TxtGakki2.Size = New System.Drawing.Size(83, 19)
        Me.TxtGakki2.TabIndex = 4
        '
        'txtGakki1
        '
        Me.txtGakki1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGakki1.Location = New System.Drawing.Point(12, 99)
        Me.txtGakki1.Name = "txtGakki1"
        Me.txtGakki1.Size = New System.Drawing.Size(83, 19)
        Me.txtGakki1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "各学期の名称"
        '
        'Radiogakki2
        '
        Me.Radiogakki2.AutoSize = True
        Me.Radiogakki2.Location = New System.Drawing.Point(12, 44)
        Me.Radiogakki2.Name = "Radiogakki2"
        Me.Radiogakki2.Size = New System.Drawing.Size(65, 16)
        Me.Radiogakki2.TabIndex = 1
        Me.Radiogakki2.TabStop = True
        Me.Radiogakki2.Text = "2学期制"
        Me.Radiogakki2.UseVisualStyleBackColor = True
        '
        'RadioGakki1
        '
        Me.RadioGakki1.AutoSize = True
        Me.RadioGakki1.Location = New System.Drawing.Point(12, 19)
        Me.RadioGakki1.Name = "RadioGakki1"
        Me.RadioGakki1.Size = New System.Drawing.Size(65, 16)
        Me.RadioGakki1.TabIndex = 0
        Me.RadioGakki1.TabStop = True
        Me.RadioGakki1.Text = "3学期制"
        Me.RadioGakki1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(598, 241)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "特別活動"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TxtBukatsu)
        Me.GroupBox14.Controls.Add(Me.TxtYakuinn)
        Me.GroupBox14.Controls.Add(Me.TxtChugaku)
        Me.GroupBox14.Controls.Add(Me.Label35)
        Me.GroupBox14.Controls.Add(Me.Label34)
        Me.GroupBox14.Controls.Add(Me.Label33)
        Me.GroupBox14.Location = New System.Drawing.Point(157, 17)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(170, 141)
        Me.GroupBox14.TabIndex = 15
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "各コードの最大登録数"
        '
        'TxtBukatsu
        '
        Me.TxtBukatsu.Location = New System.Drawing.Point(68, 78)
        Me.TxtBukatsu.Name = "TxtBukatsu"
        Me.TxtBukatsu.Size = New System.Drawing.Size(57, 19)
        Me.TxtBukatsu.TabIndex = 5
        '
        'TxtYakuinn
        '
        Me.TxtYakuinn.Location = New System.Drawing.Point(68, 54)
        Me.TxtYakuinn.Name = "TxtYakuinn"
        Me.TxtYakuinn.Size = New System.Drawing.Size(58, 19)
        Me.TxtYakuinn.TabIndex = 4
        '
        'TxtChugaku
        '
        Me.TxtChugaku.Location = New System.Drawing.Point(68, 28)
        Me.TxtChugaku.Name = "TxtChugaku"
        Me.TxtChugaku.Size = New System.Drawing.Size(59, 19)
        Me.TxtChugaku.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(21, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 12)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "中学校"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(21, 81)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "部活動"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(9, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "学級役員"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ck8)
        Me.GroupBox1.Controls.Add(Me.ck7)
        Me.GroupBox1.Controls.Add(Me.ck6)
        Me.GroupBox1.Controls.Add(Me.ck5)
        Me.GroupBox1.Controls.Add(Me.TxtAB4)
        Me.GroupBox1.Controls.Add(Me.TxtAB3)
        Me.GroupBox1.Controls.Add(Me.TxtAB2)
        Me.GroupBox1.Controls.Add(Me.TxtAB1)
        Me.GroupBox1.Location = New System.Drawing.Point(346, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(231, 138)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "特別活動の名称"
        '
        'ck8
        '
        Me.ck8.AutoSize = True
        Me.ck8.Location = New System.Drawing.Point(157, 104)
        Me.ck8.Name = "ck8"
        Me.ck8.Size = New System.Drawing.Size(48, 16)
        Me.ck8.TabIndex = 7
        Me.ck8.Text = "有効"
        Me.ck8.UseVisualStyleBackColor = True
        '
        'ck7
        '
        Me.ck7.AutoSize = True
        Me.ck7.Location = New System.Drawing.Point(157, 79)
        Me.ck7.Name = "ck7"
        Me.ck7.Size = New System.Drawing.Size(48, 16)
        Me.ck7.TabIndex = 6
        Me.ck7.Text = "有効"
        Me.ck7.UseVisualStyleBackColor = True
        '
        'ck6
        '
        Me.ck6.AutoSize = True
        Me.ck6.Location = New System.Drawing.Point(157, 54)
        Me.ck6.Name = "ck6"
        Me.ck6.Size = New System.Drawing.Size(48, 16)
        Me.ck6.TabIndex = 5
        Me.ck6.Text = "有効"
        Me.ck6.UseVisualStyleBackColor = True
        '
        'ck5
        '
        Me.ck5.AutoSize = True
        Me.ck5.Location = New System.Drawing.Point(157, 27)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(48, 16)
        Me.ck5.TabIndex = 4
        Me.ck5.Text = "有効"
        Me.ck5.UseVisualStyleBackColor = True
        '
        'TxtAB4
        '
        Me.TxtAB4.Location = New System.Drawing.Point(6, 102)
        Me.TxtAB4.Name = "TxtAB4"
        Me.TxtAB4.Size = New System.Drawing.Size(137, 19)
        Me.TxtAB4.TabIndex = 3
        '
        'TxtAB3
        '
        Me.TxtAB3.Location = New System.Drawing.Point(6, 77)
        Me.TxtAB3.Name = "TxtAB3"
        Me.TxtAB3.Size = New System.Drawing.Size(137, 19)
        Me.TxtAB3.TabIndex = 2
        '
        'TxtAB2
        '
        Me.TxtAB2.Location = New System.Drawing.Point(6, 52)
        Me.TxtAB2.Name = "TxtAB2"
        Me.TxtAB2.Size = New System.Drawing.Size(137, 19)
        Me.TxtAB2.TabIndex = 1
        '
        'TxtAB1
        '
        Me.TxtAB1.Location = New System.Drawing.Point(6, 27)
        Me.TxtAB1.Name = "TxtAB1"
        Me.TxtAB1.Size = New System.Drawing.Size(137, 19)
        Me.TxtAB1.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioHR3)
        Me.GroupBox6.Controls.Add(Me.RadioHR2)
        Me.GroupBox6.Controls.Add(Me.RadioHR1)
        Me.GroupBox6.Location = New System.Drawing.Point(19, 17)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(121, 96)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "学級役員の任期"
        '
        'RadioHR3
        '
        Me.RadioHR3.AutoSize = True
        Me.RadioHR3.Location = New System.Drawing.Point(6, 63)
        Me.RadioHR3.Name = "RadioHR3"
        Me.RadioHR3.Size = New System.Drawing.Size(77, 16)
        Me.RadioHR3.TabIndex = 2
        Me.RadioHR3.TabStop = True
        Me.RadioHR3.Text = "1・2・3学期"
        Me.RadioHR3.UseVisualStyleBackColor = True
        '
        'RadioHR2
        '
        Me.RadioHR2.AutoSize = True
        Me.RadioHR2.Location = New System.Drawing.Point(6, 41)
        Me.RadioHR2.Name = "RadioHR2"
        Me.RadioHR2.Size = New System.Drawing.Size(77, 16)
        Me.RadioHR2.TabIndex = 1
        Me.RadioHR2.TabStop = True
        Me.RadioHR2.Text = "前期・後期"
        Me.RadioHR2.UseVisualStyleBackColor = True
        '
        'RadioHR1
        '
        Me.RadioHR1.AutoSize = True
        Me.RadioHR1.Location = New System.Drawing.Point(6, 18)
        Me.RadioHR1.Name = "RadioHR1"
        Me.RadioHR1.Size = New System.Drawing.Size(47, 16)
        Me.RadioHR1.TabIndex = 0
        Me.RadioHR1.TabStop = True
        Me.RadioHR1.Text = "通年"
        Me.RadioHR1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Ck評定１)
        Me.TabPage3.Controls.Add(Me.Ck認定記述)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.ComboBox2)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.DataGridView1)
        Me.TabPage3.Controls.Add(Me.CheckBox1)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.ComboBox1)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(598, 241)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "評価・評定"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Ck評定１
        '
        Me.Ck評定１.AutoSize = True
        Me.Ck評定１.Location = New System.Drawing.Point(28, 217)
        Me.Ck評定１.Name = "Ck評定１"
        Me.Ck評定１.Size = New System.Drawing.Size(318, 16)
        Me.Ck評定１.TabIndex = 9
        Me.Ck評定１.Text = "評定1の場合、3年在学中は自動的に修得単位数を0にしない"
        Me.Ck評定１.UseVisualStyleBackColor = True
        '
        'Ck認定記述
        '
        Me.Ck認定記述.AutoSize = True
        Me.Ck認定記述.Location = New System.Drawing.Point(295, 86)
        Me.Ck認定記述.Name = "Ck認定記述"
        Me.Ck認定記述.Size = New System.Drawing.Size(286, 16)
        Me.Ck認定記述.TabIndex = 8
        Me.Ck認定記述.Text = "評定がなくても、単位数がある場合は「認定」と表示する"
        Me.Ck認定記述.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(25, 191)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(328, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "換算表を登録していない科目の場合は、上の換算表が適応されます"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(106, 82)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(55, 20)
        Me.ComboBox2.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(93, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "段階"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(27, 126)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(523, 62)
        Me.DataGridView1.TabIndex = 1
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(144, 48)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 16)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "100点法で記述"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(32, 111)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Label15"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(169, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "以下"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "不認定の評価"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(30, 46)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(55, 20)
        Me.ComboBox1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "成績評価を付ける際の評価段階"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label20)
        Me.TabPage9.Controls.Add(Me.wGrid)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(598, 241)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "週数"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(43, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(126, 12)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "各学年の学期ごとの週数"
        '
        'wGrid
        '
        Me.wGrid.AllowUserToAddRows = False
        Me.wGrid.AllowUserToDeleteRows = False
        Me.wGrid.AllowUserToOrderColumns = True
        Me.wGrid.AllowUserToResizeColumns = False
        Me.wGrid.AllowUserToResizeRows = False
        Me.wGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.wGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.wGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.wGrid.Location = New System.Drawing.Point(39, 48)
        Me.wGrid.Name = "wGrid"
        Me.wGrid.RowTemplate.Height = 21
        Me.wGrid.Size = New System.Drawing.Size(383, 137)
        Me.wGrid.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "学年"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 54
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.ComboBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox12)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.ComboBox3)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.ListBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(598, 241)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "欠時・遅刻"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(400, 66)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(129, 58)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "「成績伝票」" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「成績一覧表」" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「通知票」" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に適用"
        Me.Label31.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(395, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(99, 12)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "欠時数の表示方法"
        Me.Label32.Visible = False
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"学期ごとに表示", "累積で表示"})
        Me.ComboBox7.Location = New System.Drawing.Point(397, 39)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(132, 20)
        Me.ComboBox7.TabIndex = 16
        Me.ComboBox7.Visible = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label29)
        Me.GroupBox12.Controls.Add(Me.TextBox13)
        Me.GroupBox12.Location = New System.Drawing.Point(212, 35)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(143, 99)
        Me.GroupBox12.TabIndex = 12
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "％で指定"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(64, 31)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 12)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "％を超える"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(10, 28)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(48, 19)
        Me.TextBox13.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(48, 194)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(199, 12)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "(行わない場合は、""0""を設定してください)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(43, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "遅刻"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox3.Location = New System.Drawing.Point(78, 167)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(57, 20)
        Me.ComboBox3.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(141, 170)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(266, 12)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "回で、欠課時数を1つ追加して出席条件のチェックを行う"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(43, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "欠時数オーバーの基準"
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"1/3を超える", "1/4を超える", "1/5を超える", "1/6を超える", "1/7を超える", "%で指定する"})
        Me.ListBox1.Location = New System.Drawing.Point(45, 39)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(161, 95)
        Me.ListBox1.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Ck５段階)
        Me.TabPage6.Controls.Add(Me.Ck伝票遅刻)
        Me.TabPage6.Controls.Add(Me.Ck伝票特記)
        Me.TabPage6.Controls.Add(Me.Ck教科主任)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(598, 241)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "成績伝票"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Ck５段階
        '
        Me.Ck５段階.AutoSize = True
        Me.Ck５段階.Location = New System.Drawing.Point(31, 124)
        Me.Ck５段階.Name = "Ck５段階"
        Me.Ck５段階.Size = New System.Drawing.Size(186, 16)
        Me.Ck５段階.TabIndex = 3
        Me.Ck５段階.Text = "５段階評定は、年度末のみ付ける"
        Me.Ck５段階.UseVisualStyleBackColor = True
        '
        'Ck伝票遅刻
        '
        Me.Ck伝票遅刻.AutoSize = True
        Me.Ck伝票遅刻.Location = New System.Drawing.Point(29, 44)
        Me.Ck伝票遅刻.Name = "Ck伝票遅刻"
        Me.Ck伝票遅刻.Size = New System.Drawing.Size(100, 16)
        Me.Ck伝票遅刻.TabIndex = 2
        Me.Ck伝票遅刻.Text = "遅刻欄を付ける"
        Me.Ck伝票遅刻.UseVisualStyleBackColor = True
        '
        'Ck伝票特記
        '
        Me.Ck伝票特記.AutoSize = True
        Me.Ck伝票特記.Location = New System.Drawing.Point(29, 66)
        Me.Ck伝票特記.Name = "Ck伝票特記"
        Me.Ck伝票特記.Size = New System.Drawing.Size(124, 16)
        Me.Ck伝票特記.TabIndex = 1
        Me.Ck伝票特記.Text = "特記事項欄を付ける"
        Me.Ck伝票特記.UseVisualStyleBackColor = True
        '
        'Ck教科主任
        '
        Me.Ck教科主任.AutoSize = True
        Me.Ck教科主任.Location = New System.Drawing.Point(29, 22)
        Me.Ck教科主任.Name = "Ck教科主任"
        Me.Ck教科主任.Size = New System.Drawing.Size(124, 16)
        Me.Ck教科主任.TabIndex = 0
        Me.Ck教科主任.Text = "教科主任欄を付ける"
        Me.Ck教科主任.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Ck特記事項)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.Controls.Add(Me.TextBox2)
        Me.TabPage5.Controls.Add(Me.Ck副校長)
        Me.TabPage5.Controls.Add(Me.Ck一覧遅刻欄)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(598, 241)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "成績一覧表"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Ck特記事項
        '
        Me.Ck特記事項.Location = New System.Drawing.Point(23, 100)
        Me.Ck特記事項.Name = "Ck特記事項"
        Me.Ck特記事項.Size = New System.Drawing.Size(151, 45)
        Me.Ck特記事項.TabIndex = 13
        Me.Ck特記事項.Text = "欠時の累計処理に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「特記事項」も適用する"
        Me.Ck特記事項.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(42, 63)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "名称"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Ck皆勤)
        Me.GroupBox13.Controls.Add(Me.CkZero)
        Me.GroupBox13.Controls.Add(Me.CK4)
        Me.GroupBox13.Controls.Add(Me.CkUnder)
        Me.GroupBox13.Controls.Add(Me.CK3)
        Me.GroupBox13.Controls.Add(Me.CkOver)
        Me.GroupBox13.Controls.Add(Me.Ck不認定)
        Me.GroupBox13.Location = New System.Drawing.Point(180, 16)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(392, 210)
        Me.GroupBox13.TabIndex = 11
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "通知票と共通の設定"
        '
        'Ck皆勤
        '
        Me.Ck皆勤.AutoSize = True
        Me.Ck皆勤.Location = New System.Drawing.Point(19, 18)
        Me.Ck皆勤.Name = "Ck皆勤"
        Me.Ck皆勤.Size = New System.Drawing.Size(322, 16)
        Me.Ck皆勤.TabIndex = 2
        Me.Ck皆勤.Text = "教科・特別活動の欠時・遅刻がない場合は、[皆勤]を印刷する"
        Me.Ck皆勤.UseVisualStyleBackColor = True
        '
        'CkZero
        '
        Me.CkZero.AutoSize = True
        Me.CkZero.Location = New System.Drawing.Point(19, 40)
        Me.CkZero.Name = "CkZero"
        Me.CkZero.Size = New System.Drawing.Size(240, 16)
        Me.CkZero.TabIndex = 6
        Me.CkZero.Text = "特別活動の欠時がない場合は""0""を印刷する"
        Me.CkZero.UseVisualStyleBackColor = True
        '
        'CK4
        '
        Me.CK4.AutoSize = True
        Me.CK4.Location = New System.Drawing.Point(19, 84)
        Me.CK4.Name = "CK4"
        Me.CK4.Size = New System.Drawing.Size(112, 16)
        Me.CK4.TabIndex = 9
        Me.CK4.Text = "早退欄を表示する"
        Me.CK4.UseVisualStyleBackColor = True
        '
        'CkUnder
        '
        Me.CkUnder.AutoSize = True
        Me.CkUnder.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CkUnder.Location = New System.Drawing.Point(19, 169)
        Me.CkUnder.Name = "CkUnder"
        Me.CkUnder.Size = New System.Drawing.Size(328, 16)
        Me.CkUnder.TabIndex = 5
        Me.CkUnder.Text = "欠時数が1/3を越した場合は、下線を印刷（成績伝票にも適用）"
        Me.CkUnder.UseVisualStyleBackColor = True
        '
        'CK3
        '
        Me.CK3.AutoSize = True
        Me.CK3.Location = New System.Drawing.Point(19, 62)
        Me.CK3.Name = "CK3"
        Me.CK3.Size = New System.Drawing.Size(112, 16)
        Me.CK3.TabIndex = 8
        Me.CK3.Text = "遅刻欄を表示する"
        Me.CK3.UseVisualStyleBackColor = True
        '
        'CkOver
        '
        Me.CkOver.AutoSize = True
        Me.CkOver.ForeColor = System.Drawing.Color.Red
        Me.CkOver.Location = New System.Drawing.Point(19, 147)
        Me.CkOver.Name = "CkOver"
        Me.CkOver.Size = New System.Drawing.Size(257, 16)
        Me.CkOver.TabIndex = 4
        Me.CkOver.Text = "欠時数オーバーは赤で印刷（成績伝票にも適用）"
        Me.CkOver.UseVisualStyleBackColor = True
        '
        'Ck不認定
        '
        Me.Ck不認定.AutoSize = True
        Me.Ck不認定.ForeColor = System.Drawing.Color.Red
        Me.Ck不認定.Location = New System.Drawing.Point(19, 125)
        Me.Ck不認定.Name = "Ck不認定"
        Me.Ck不認定.Size = New System.Drawing.Size(242, 16)
        Me.Ck不認定.TabIndex = 3
        Me.Ck不認定.Text = "不認定科目は赤で印刷（成績伝票にも適用）"
        Me.Ck不認定.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(77, 60)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(62, 19)
        Me.TextBox2.TabIndex = 7
        '
        'Ck副校長
        '
        Me.Ck副校長.AutoSize = True
        Me.Ck副校長.Location = New System.Drawing.Point(23, 44)
        Me.Ck副校長.Name = "Ck副校長"
        Me.Ck副校長.Size = New System.Drawing.Size(112, 16)
        Me.Ck副校長.TabIndex = 1
        Me.Ck副校長.Text = "副校長欄を付ける"
        Me.Ck副校長.UseVisualStyleBackColor = True
        '
        'Ck一覧遅刻欄
        '
        Me.Ck一覧遅刻欄.AutoSize = True
        Me.Ck一覧遅刻欄.Location = New System.Drawing.Point(23, 16)
        Me.Ck一覧遅刻欄.Name = "Ck一覧遅刻欄"
        Me.Ck一覧遅刻欄.Size = New System.Drawing.Size(134, 16)
        Me.Ck一覧遅刻欄.TabIndex = 0
        Me.Ck一覧遅刻欄.Text = "科目の遅刻欄を付ける"
        Me.Ck一覧遅刻欄.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Ck下罫線)
        Me.TabPage7.Controls.Add(Me.Label28)
        Me.TabPage7.Controls.Add(Me.Ck評定)
        Me.TabPage7.Controls.Add(Me.TextBox12)
        Me.TabPage7.Controls.Add(Me.TextBox11)
        Me.TabPage7.Controls.Add(Me.Label25)
        Me.TabPage7.Controls.Add(Me.Label24)
        Me.TabPage7.Controls.Add(Me.Ck担任所見)
        Me.TabPage7.Controls.Add(Me.Ck遅刻)
        Me.TabPage7.Controls.Add(Me.Label18)
        Me.TabPage7.Controls.Add(Me.Label17)
        Me.TabPage7.Controls.Add(Me.ComboBox6)
        Me.TabPage7.Controls.Add(Me.ComboBox4)
        Me.TabPage7.Controls.Add(Me.TextBox5)
        Me.TabPage7.Controls.Add(Me.Label12)
        Me.TabPage7.Controls.Add(Me.Ck学年末)
        Me.TabPage7.Controls.Add(Me.TextBox4)
        Me.TabPage7.Controls.Add(Me.Label8)
        Me.TabPage7.Controls.Add(Me.TextBox3)
        Me.TabPage7.Controls.Add(Me.Label7)
        Me.TabPage7.Controls.Add(Me.Ck科目欠時)
        Me.TabPage7.Controls.Add(Me.Ck科目Zero)
        Me.TabPage7.Controls.Add(Me.Ck保護者欄)
        Me.TabPage7.Controls.Add(Me.GroupBox2)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(598, 241)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "通知票"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Ck下罫線
        '
        Me.Ck下罫線.AutoSize = True
        Me.Ck下罫線.Location = New System.Drawing.Point(458, 29)
        Me.Ck下罫線.Name = "Ck下罫線"
        Me.Ck下罫線.Size = New System.Drawing.Size(120, 16)
        Me.Ck下罫線.TabIndex = 24
        Me.Ck下罫線.Text = "所見に下罫線を引く"
        Me.Ck下罫線.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(477, 220)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(112, 12)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "印刷しない場合＝***"
        '
        'Ck評定
        '
        Me.Ck評定.AutoSize = True
        Me.Ck評定.Location = New System.Drawing.Point(27, 123)
        Me.Ck評定.Name = "Ck評定"
        Me.Ck評定.Size = New System.Drawing.Size(227, 16)
        Me.Ck評定.TabIndex = 22
        Me.Ck評定.Text = "学年末「評価」欄は、【５段階評定】を表示"
        Me.Ck評定.UseVisualStyleBackColor = True
        '
        'TextBox12
        '
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox12.Location = New System.Drawing.Point(126, 168)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(362, 19)
        Me.TextBox12.TabIndex = 21
        '
        'TextBox11
        '
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox11.Location = New System.Drawing.Point(126, 145)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(361, 19)
        Me.TextBox11.TabIndex = 20
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(11, 171)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(109, 12)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "学年末の評価の備考"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(11, 149)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(105, 12)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "２学期の評価の備考"
        '
        'Ck担任所見
        '
        Me.Ck担任所見.AutoSize = True
        Me.Ck担任所見.Location = New System.Drawing.Point(328, 29)
        Me.Ck担任所見.Name = "Ck担任所見"
        Me.Ck担任所見.Size = New System.Drawing.Size(124, 16)
        Me.Ck担任所見.TabIndex = 17
        Me.Ck担任所見.Text = "担任所見欄を付ける"
        Me.Ck担任所見.UseVisualStyleBackColor = True
        '
        'Ck遅刻
        '
        Me.Ck遅刻.AutoSize = True
        Me.Ck遅刻.Location = New System.Drawing.Point(27, 78)
        Me.Ck遅刻.Name = "Ck遅刻"
        Me.Ck遅刻.Size = New System.Drawing.Size(145, 16)
        Me.Ck遅刻.TabIndex = 16
        Me.Ck遅刻.Text = "科目の遅刻欄を付けない"
        Me.Ck遅刻.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(279, 33)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "ドット"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(278, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 12)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "サイズ"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"B5", "A4"})
        Me.ComboBox6.Location = New System.Drawing.Point(223, 29)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(51, 20)
        Me.ComboBox6.TabIndex = 13
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"B5", "A4", "A5"})
        Me.ComboBox4.Location = New System.Drawing.Point(223, 7)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(51, 20)
        Me.ComboBox4.TabIndex = 12
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(75, 9)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(118, 19)
        Me.TextBox5.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(29, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 12)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "タイトル"
        '
        'Ck学年末
        '
        Me.Ck学年末.AutoSize = True
        Me.Ck学年末.Location = New System.Drawing.Point(27, 101)
        Me.Ck学年末.Name = "Ck学年末"
        Me.Ck学年末.Size = New System.Drawing.Size(166, 16)
        Me.Ck学年末.TabIndex = 9
        Me.Ck学年末.Text = "学年末は５段階評定を付ける"
        Me.Ck学年末.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(126, 217)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(345, 19)
        Me.TextBox4.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 220)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 12)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "備考欄の説明文"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(126, 194)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(425, 19)
        Me.TextBox3.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 197)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "欠時オーバーの説明文"
        '
        'Ck科目欠時
        '
        Me.Ck科目欠時.AutoSize = True
        Me.Ck科目欠時.Location = New System.Drawing.Point(210, 78)
        Me.Ck科目欠時.Name = "Ck科目欠時"
        Me.Ck科目欠時.Size = New System.Drawing.Size(184, 16)
        Me.Ck科目欠時.TabIndex = 3
        Me.Ck科目欠時.Text = "科目の評価がなくても欠時は表示"
        Me.Ck科目欠時.UseVisualStyleBackColor = True
        Me.Ck科目欠時.Visible = False
        '
        'Ck科目Zero
        '
        Me.Ck科目Zero.AutoSize = True
        Me.Ck科目Zero.Location = New System.Drawing.Point(27, 56)
        Me.Ck科目Zero.Name = "Ck科目Zero"
        Me.Ck科目Zero.Size = New System.Drawing.Size(192, 16)
        Me.Ck科目Zero.TabIndex = 2
        Me.Ck科目Zero.Text = "科目の欠時・遅刻なしは「0」を印刷"
        Me.Ck科目Zero.UseVisualStyleBackColor = True
        '
        'Ck保護者欄
        '
        Me.Ck保護者欄.AutoSize = True
        Me.Ck保護者欄.Location = New System.Drawing.Point(328, 8)
        Me.Ck保護者欄.Name = "Ck保護者欄"
        Me.Ck保護者欄.Size = New System.Drawing.Size(112, 16)
        Me.Ck保護者欄.TabIndex = 1
        Me.Ck保護者欄.Text = "保護者印を付ける"
        Me.Ck保護者欄.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Ck総合評価)
        Me.GroupBox2.Controls.Add(Me.Ck役員)
        Me.GroupBox2.Controls.Add(Me.Ck部活)
        Me.GroupBox2.Controls.Add(Me.Ck特別記録)
        Me.GroupBox2.Location = New System.Drawing.Point(328, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(225, 78)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "特別活動の記録"
        '
        'Ck総合評価
        '
        Me.Ck総合評価.AutoSize = True
        Me.Ck総合評価.Location = New System.Drawing.Point(7, 57)
        Me.Ck総合評価.Name = "Ck総合評価"
        Me.Ck総合評価.Size = New System.Drawing.Size(174, 16)
        Me.Ck総合評価.TabIndex = 3
        Me.Ck総合評価.Text = "総合的な学習の時間の所見欄"
        Me.Ck総合評価.UseVisualStyleBackColor = True
        '
        'Ck役員
        '
        Me.Ck役員.AutoSize = True
        Me.Ck役員.Location = New System.Drawing.Point(138, 35)
        Me.Ck役員.Name = "Ck役員"
        Me.Ck役員.Size = New System.Drawing.Size(72, 16)
        Me.Ck役員.TabIndex = 2
        Me.Ck役員.Text = "学級役員"
        Me.Ck役員.UseVisualStyleBackColor = True
        '
        'Ck部活
        '
        Me.Ck部活.AutoSize = True
        Me.Ck部活.Location = New System.Drawing.Point(53, 35)
        Me.Ck部活.Name = "Ck部活"
        Me.Ck部活.Size = New System.Drawing.Size(60, 16)
        Me.Ck部活.TabIndex = 1
        Me.Ck部活.Text = "部活動"
        Me.Ck部活.UseVisualStyleBackColor = True
        '
        'Ck特別記録
        '
        Me.Ck特別記録.AutoSize = True
        Me.Ck特別記録.Location = New System.Drawing.Point(7, 17)
        Me.Ck特別記録.Name = "Ck特別記録"
        Me.Ck特別記録.Size = New System.Drawing.Size(151, 16)
        Me.Ck特別記録.TabIndex = 0
        Me.Ck特別記録.Text = "特別活動の記録欄を印刷"
        Me.Ck特別記録.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox10)
        Me.TabPage8.Controls.Add(Me.GroupBox3)
        Me.TabPage8.Controls.Add(Me.GroupBox7)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(598, 241)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "オプション"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.ComboBox5)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Location = New System.Drawing.Point(11, 178)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(231, 52)
        Me.GroupBox10.TabIndex = 15
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "IK_PLUS学年の設定"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(104, 19)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(92, 20)
        Me.ComboBox5.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(81, 12)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "現1年生の回生"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.TextBox8)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 116)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(521, 56)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "大学マスター"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(425, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 25)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "参照"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(12, 23)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(406, 19)
        Me.TextBox8.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox7)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.TextBox6)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.TextBox1)
        Me.GroupBox7.Controls.Add(Me.Button3)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(521, 104)
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "生徒"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(173, 73)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(174, 19)
        Me.TextBox7.TabIndex = 13
        Me.TextBox7.Text = "サンプル市立"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 76)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(157, 12)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "出身中学校の設置者の規定値"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(91, 43)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(97, 19)
        Me.TextBox6.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 12)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "住所の規定値"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 12)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "写真フォルダ"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(78, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(340, 19)
        Me.TextBox1.TabIndex = 7
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(424, 15)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(68, 25)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "参照"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label23)
        Me.TabPage10.Controls.Add(Me.LblColor)
        Me.TabPage10.Controls.Add(Me.Label21)
        Me.TabPage10.Controls.Add(Me.Button5)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(598, 241)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "その他"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(28, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 14)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "表の体裁"
        '
        'LblColor
        '
        Me.LblColor.AutoSize = True
        Me.LblColor.Location = New System.Drawing.Point(22, 38)
        Me.LblColor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.LblColor.Name = "LblColor"
        Me.LblColor.Size = New System.Drawing.Size(133, 12)
        Me.LblColor.TabIndex = 4
        Me.LblColor.Text = "アクティブな行・列の背景色"
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(161, 33)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 24)
        Me.Label21.TabIndex = 5
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(256, 31)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 26)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "規定値に戻す"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Dialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(608, 311)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NorreRexのプロパティ"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.wGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtGaku3 As System.Windows.Forms.TextBox
    Friend WithEvents txtGaku2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGaku1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioHR3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioHR2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioHR1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtGakki3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtGakki2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGakki1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Radiogakki2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioGakki1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ck8 As System.Windows.Forms.CheckBox
    Friend WithEvents ck7 As System.Windows.Forms.CheckBox
    Friend WithEvents ck6 As System.Windows.Forms.CheckBox
    Friend WithEvents ck5 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtAB4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAB3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAB2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAB1 As System.Windows.Forms.TextBox
    Friend WithEvents Ck一覧遅刻欄 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck伝票遅刻 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck伝票特記 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck教科主任 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CkZero As System.Windows.Forms.CheckBox
    Friend WithEvents CkUnder As System.Windows.Forms.CheckBox
    Friend WithEvents CkOver As System.Windows.Forms.CheckBox
    Friend WithEvents Ck不認定 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck皆勤 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck副校長 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck科目欠時 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck科目Zero As System.Windows.Forms.CheckBox
    Friend WithEvents Ck保護者欄 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Ck総合評価 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck役員 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck部活 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck特別記録 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Ck学年末 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents wGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Ck遅刻 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck担任所見 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Ck５段階 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents sexTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Ck評定 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Ck下罫線 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck認定記述 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck評定１ As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents CK4 As System.Windows.Forms.CheckBox
    Friend WithEvents CK3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtBukatsu As System.Windows.Forms.TextBox
    Friend WithEvents TxtYakuinn As System.Windows.Forms.TextBox
    Friend WithEvents TxtChugaku As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents LblColor As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Ck特記事項 As System.Windows.Forms.CheckBox

End Class
