' Declares a Windows Forms window. The DesignerGenerated attribute marks it as form-designer
' output, and the class inherits Form and holds, as WithEvents fields, the tab pages, grids, text
' boxes, labels, buttons and tool strip items the window shows. Alongside the controls it keeps
' state that other code can read or set: flags, a record number, saved grid cell coordinates, a
' text index and a saved string. The control fields are Friend, so any code in the same assembly
' can reach them. The search flag, the class selection, the string table and the move offsets are
' private to the class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Card
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds components that are not controls. When it is set, disposing the container disposes
    ''' every component added to it, so it starts as Nothing until the first such component is
    ''' created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on each control field lets methods of this class subscribe to that control's
    ''' events with a Handles clause. Assigning a new object to the field detaches those handlers
    ''' from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Grid2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Grid3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Grid4 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Txtkana As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ToolStripButton raises Click like an ordinary button but lives inside a tool strip rather
    ''' than on the form surface.
    ''' </summary>
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Progress shown inside the tool strip. Its Value must stay between Minimum and Maximum, or
    ''' setting it throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents Bar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Despite its name, this field is typed as a separator, not a menu item, so it has no Click
    ''' behaviour of its own.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Visual Basic identifiers may contain these letters, so any Handles clause for this item must
    ''' spell the field name exactly as declared.
    ''' </summary>
    Friend WithEvents ヵ年皆勤生徒ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextCOM As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBikou As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents hGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Textkensabi As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    ''' <summary>
    ''' Column fields let code address a grid column through the field itself instead of by index or
    ''' column name, so reordering columns does not change which column they refer to.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextToku As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents LabelToku As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid5 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents 総合的な学習ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label37 As Label
    ''' <summary>
    ''' A LinkLabel reports clicks on its link text through LinkClicked, in addition to the ordinary
    ''' Click event.
    ''' </summary>
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents FlowLayoutPanel3 As FlowLayoutPanel
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents Column22 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column25 As DataGridViewTextBoxColumn
    Friend WithEvents Column24 As DataGridViewTextBoxColumn
    Friend WithEvents 単位数0の科目を有するものToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button1 As Button

    '他のフォームへのデータ渡し
    Public Ban As Integer
    ''' <summary>
    ''' Boolean fields start as False, so this flag reads False until some code sets it.
    ''' </summary>
    Public LoadOK As Boolean '念の為のデータロードOK
    ''' <summary>
    ''' Like LoadOK, it starts as False when the form is created.
    ''' </summary>
    Public DispOK As Boolean '表をセットするたびに抹消
    '検索用バッファー
    Private Hchange As Boolean

    '抹消用
    Public Rec As Integer

    ''' <summary>
    ''' Dim at class level makes this field Private. It starts at 0.
    ''' </summary>
    Dim SelectClass As Integer

    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until assigned. Indexing it earlier throws
    ''' NullReferenceException.
    ''' </summary>
    Public TextDisp() As TextBox
    ''' <summary>
    ''' Like TextDisp, this array is Nothing until assigned. Its elements are only references, so
    ''' each CheckBox must also exist before use.
    ''' </summary>
    Public CkTokki() As CheckBox
    ''' <summary>
    ''' Two-dimensional string table indexed as (row, column). It stays Nothing until ReDim or an
    ''' assignment gives it bounds, and elements not yet set hold Nothing.
    ''' </summary>
    Private ABCDE_NIN As String(,)

    ''' <summary>
    ''' Both offsets are private and start at 0. One Dim statement declares both with separate As
    ''' clauses.
    ''' </summary>
    Dim xMove As Integer, yMove As Integer
    ''' <summary>
    ''' Starts at 0, which is itself a valid first-column index, so 0 cannot tell "no position
    ''' saved" apart from the first column.
    ''' </summary>
    Public SaveCol As Integer '現在のカーソルポジション
    ''' <summary>
    ''' Same as SaveCol: the starting value 0 is also the index of the first row.
    ''' </summary>
    Public SaveRow As Integer '現在のカーソルポジション
    ''' <summary>
    ''' Starts at 0, so before any assignment it points at the first element of whatever array it is
    ''' used with.
    ''' </summary>
    Public TextIndex As Integer
    ''' <summary>
    ''' A String field starts as Nothing. Visual Basic's = operator treats Nothing as equal to an
    ''' empty string, but calling a method on this field before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Public SaveText As String

End Class
