<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Master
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.切り取りToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolBarSave = New System.Windows.Forms.ToolStripDropDownButton()
        Me.入学年度ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.卒業年度ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.卒業ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.卒業生番号ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.IDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.皆勤ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarCopy = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarCode = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarBunpu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保護者名に生徒の苗字を追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.前年度の部活動をコピーするToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.生年月日の変換ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DataGridView1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(834, 486)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.TableLayoutPanel1.SetColumnSpan(Me.DataGridView1, 2)
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 89)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(828, 394)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.MaxInputLength = 6
        Me.Column1.MinimumWidth = 50
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        Me.Column1.Width = 50
        '
        'Column2
        '
        Me.Column2.HeaderText = "番号"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 60
        '
        'Column3
        '
        Me.Column3.HeaderText = "氏名"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 60
        '
        'Column4
        '
        Me.Column4.HeaderText = "ﾌﾘｶﾅ"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 60
        '
        'Column5
        '
        Me.Column5.HeaderText = "性別"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 60
        '
        'Column6
        '
        Me.Column6.HeaderText = "生年月日"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 88
        '
        'Column7
        '
        Me.Column7.HeaderText = "保護者名"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 88
        '
        'Column8
        '
        Me.Column8.HeaderText = "ﾌﾘｶﾅ"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 60
        '
        'Column9
        '
        Me.Column9.HeaderText = "中学"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 60
        '
        'Column10
        '
        Me.Column10.HeaderText = "入学"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 60
        '
        'Column11
        '
        Me.Column11.HeaderText = "入学年"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 74
        '
        'Column12
        '
        Me.Column12.HeaderText = "卒業"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 60
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピーToolStripMenuItem, Me.切り取りToolStripMenuItem, Me.貼り付けToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(116, 70)
        '
        'コピーToolStripMenuItem
        '
        Me.コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        Me.コピーToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.コピーToolStripMenuItem.Text = "コピー"
        '
        '切り取りToolStripMenuItem
        '
        Me.切り取りToolStripMenuItem.Name = "切り取りToolStripMenuItem"
        Me.切り取りToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.切り取りToolStripMenuItem.Text = "切り取り"
        '
        '貼り付けToolStripMenuItem
        '
        Me.貼り付けToolStripMenuItem.Name = "貼り付けToolStripMenuItem"
        Me.貼り付けToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.貼り付けToolStripMenuItem.Text = "貼り付け"
        '
        'FlowLayoutPanel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.FlowLayoutPanel1, 2)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox3)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 30)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(755, 34)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 28)
        Me.ComboBox1.TabIndex = 0
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(89, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(96, 28)
        Me.ComboBox2.TabIndex = 1
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"基礎データ", "住所録", "部活動", "学級役員・生徒会役員", "進路先名称・卒業生番号", "出席状況・ＬＨＲ単位数", "特記事項・各学年生徒番号", "総合的な学習の時間の評価", "各教科評定平均値", "1・2年定期順位・評定、3年評定", "3年進研模試", "チェックシート"})
        Me.ComboBox3.Location = New System.Drawing.Point(191, 3)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(235, 28)
        Me.ComboBox3.TabIndex = 2
        '
        'FlowLayoutPanel2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.FlowLayoutPanel2, 2)
        Me.FlowLayoutPanel2.Controls.Add(Me.LinkLabel1)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox1)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox2)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox3)
        Me.FlowLayoutPanel2.Controls.Add(Me.HScrollBar1)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel2.Controls.Add(Me.List1)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 64)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(834, 22)
        Me.FlowLayoutPanel2.TabIndex = 3
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(3, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(142, 20)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "LinkLabel1"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(151, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "1年"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(204, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "2年"
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(257, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "3年"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(307, 0)
        Me.HScrollBar1.Maximum = 40
        Me.HScrollBar1.Minimum = 8
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(84, 20)
        Me.HScrollBar1.TabIndex = 4
        Me.HScrollBar1.Value = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(394, 4)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "10"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(421, 3)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(55, 30)
        Me.List1.Sorted = True
        Me.List1.TabIndex = 3
        Me.List1.Visible = False
        '
        'ToolStrip1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.ToolStrip1, 2)
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarSave, Me.ToolBarPrint, Me.ToolBarCopy, Me.ToolBarCode, Me.ToolBarBunpu, Me.ToolStripComboBox1, Me.ToolStripDropDownButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(834, 30)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolBarSave
        '
        Me.ToolBarSave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.入学年度ToolStripMenuItem, Me.ToolStripSeparator4, Me.卒業年度ToolStripMenuItem, Me.卒業ToolStripMenuItem, Me.卒業生番号ToolStripMenuItem, Me.ToolStripSeparator5, Me.ToolStripMenuItem3, Me.ToolStripSeparator6, Me.IDToolStripMenuItem, Me.ToolStripMenuItem7, Me.皆勤ToolStripMenuItem})
        Me.ToolBarSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarSave.Name = "ToolBarSave"
        Me.ToolBarSave.Size = New System.Drawing.Size(100, 27)
        Me.ToolBarSave.Text = "データの書き込み"
        '
        '入学年度ToolStripMenuItem
        '
        Me.入学年度ToolStripMenuItem.Name = "入学年度ToolStripMenuItem"
        Me.入学年度ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.入学年度ToolStripMenuItem.Text = "入学年度"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(213, 6)
        '
        '卒業年度ToolStripMenuItem
        '
        Me.卒業年度ToolStripMenuItem.Name = "卒業年度ToolStripMenuItem"
        Me.卒業年度ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.卒業年度ToolStripMenuItem.Text = "卒業年度"
        '
        '卒業ToolStripMenuItem
        '
        Me.卒業ToolStripMenuItem.Name = "卒業ToolStripMenuItem"
        Me.卒業ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.卒業ToolStripMenuItem.Text = "「卒業」"
        '
        '卒業生番号ToolStripMenuItem
        '
        Me.卒業生番号ToolStripMenuItem.Name = "卒業生番号ToolStripMenuItem"
        Me.卒業生番号ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.卒業生番号ToolStripMenuItem.Text = "卒業生番号"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(213, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(216, 22)
        Me.ToolStripMenuItem3.Text = "要録用中学校名の自動作成"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(213, 6)
        '
        'IDToolStripMenuItem
        '
        Me.IDToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.IDToolStripMenuItem.Name = "IDToolStripMenuItem"
        Me.IDToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.IDToolStripMenuItem.Text = "ID"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem4.Text = "1年次番号"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem5.Text = "2年次番号"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem6.Text = "3年次番号"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(213, 6)
        '
        '皆勤ToolStripMenuItem
        '
        Me.皆勤ToolStripMenuItem.Name = "皆勤ToolStripMenuItem"
        Me.皆勤ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.皆勤ToolStripMenuItem.Text = "皆勤"
        '
        'ToolBarPrint
        '
        Me.ToolBarPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarPrint.Name = "ToolBarPrint"
        Me.ToolBarPrint.Size = New System.Drawing.Size(35, 27)
        Me.ToolBarPrint.Text = "印刷"
        '
        'ToolBarCopy
        '
        Me.ToolBarCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarCopy.Name = "ToolBarCopy"
        Me.ToolBarCopy.Size = New System.Drawing.Size(58, 27)
        Me.ToolBarCopy.Text = "表のコピー"
        '
        'ToolBarCode
        '
        Me.ToolBarCode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarCode.Name = "ToolBarCode"
        Me.ToolBarCode.Size = New System.Drawing.Size(47, 27)
        Me.ToolBarCode.Text = "コード表"
        '
        'ToolBarBunpu
        '
        Me.ToolBarBunpu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBarBunpu.Name = "ToolBarBunpu"
        Me.ToolBarBunpu.Size = New System.Drawing.Size(89, 27)
        Me.ToolBarBunpu.Text = "分布表・順位表"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(180, 30)
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem, Me.保護者名に生徒の苗字を追加ToolStripMenuItem, Me.保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem, Me.ToolStripMenuItem1, Me.前年度の部活動をコピーするToolStripMenuItem1, Me.ToolStripMenuItem2, Me.生年月日の変換ToolStripMenuItem1, Me.生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem})
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(64, 27)
        Me.ToolStripDropDownButton2.Text = "オプション"
        '
        '全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem
        '
        Me.全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem.Name = "全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem"
        Me.全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem.Size = New System.Drawing.Size(370, 22)
        Me.全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem.Text = "全角カタカナを半角ｶﾀｶﾅに変換"
        '
        '保護者名に生徒の苗字を追加ToolStripMenuItem
        '
        Me.保護者名に生徒の苗字を追加ToolStripMenuItem.Name = "保護者名に生徒の苗字を追加ToolStripMenuItem"
        Me.保護者名に生徒の苗字を追加ToolStripMenuItem.Size = New System.Drawing.Size(370, 22)
        Me.保護者名に生徒の苗字を追加ToolStripMenuItem.Text = "保護者名に生徒の苗字を追加"
        '
        '保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem
        '
        Me.保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem.Name = "保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem"
        Me.保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem.Size = New System.Drawing.Size(370, 22)
        Me.保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem.Text = "保護者フリカナに生徒苗字のフリカナを追加"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(367, 6)
        '
        '前年度の部活動をコピーするToolStripMenuItem1
        '
        Me.前年度の部活動をコピーするToolStripMenuItem1.Name = "前年度の部活動をコピーするToolStripMenuItem1"
        Me.前年度の部活動をコピーするToolStripMenuItem1.Size = New System.Drawing.Size(370, 22)
        Me.前年度の部活動をコピーするToolStripMenuItem1.Text = "前年度の部活動をコピーする"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(367, 6)
        '
        '生年月日の変換ToolStripMenuItem1
        '
        Me.生年月日の変換ToolStripMenuItem1.Name = "生年月日の変換ToolStripMenuItem1"
        Me.生年月日の変換ToolStripMenuItem1.Size = New System.Drawing.Size(370, 22)
        Me.生年月日の変換ToolStripMenuItem1.Text = "生年月日の変換"
        '
        '生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem
        '
        Me.生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem.Name = "生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem"
        Me.生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem.Size = New System.Drawing.Size(370, 22)
        Me.生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem.Text = "生年月日エラー（有効な OleAut日付ではありません）の修正"
        '
        'Master
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(834, 486)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Master"
        Me.Text = "生徒マスター作成"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 切り取りToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolBarPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarCode As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarBunpu As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolBarSave As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 入学年度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 卒業年度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 卒業ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 卒業生番号ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 全角カタカナを半角ｶﾀｶﾅに変換ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保護者名に生徒の苗字を追加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保護者フリカナに生徒苗字のフリカナを追加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 前年度の部活動をコピーするToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 生年月日の変換ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 生年月日エラー有効なOleAut日付ではありませんの修正ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 皆勤ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
