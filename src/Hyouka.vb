' Declares the fields of a Windows Forms form. These include the controls it shows, a print
' document with a preview dialog, and private arrays and counters for the form's working state.
' Every control field is WithEvents, so handler methods in other parts of this partial class can
' bind to them with Handles clauses. The constructor runs InitializeComponent first, so the
' control fields are set only once New has run; the plain fields start at their declared values or
' the type default. Option Explicit with no argument means On, so every variable must be declared.
Option Explicit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Hyouka
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because it is WithEvents, its printing events can be handled by Handles clauses elsewhere in
    ''' the partial class.
    ''' </summary>
    Friend WithEvents PrintDocument4 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel7 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel8 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    ''' <summary>
    ''' Despite its name, Panel1 is typed as a FlowLayoutPanel, so it lays out its children in flow
    ''' order rather than at fixed positions.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents BanTxt As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Lbl役員 As System.Windows.Forms.Label
    Friend WithEvents Lbl部活 As System.Windows.Forms.Label
    Friend WithEvents Lbl総合 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents sGrid As System.Windows.Forms.DataGridView
    Friend WithEvents aGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents CkJun As System.Windows.Forms.CheckBox
    Friend WithEvents ToolBarBunpu As System.Windows.Forms.ToolStripButton
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents 科目 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents BtnCK As Button
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents Label14 As Label
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents FlowLayoutPanel6 As FlowLayoutPanel
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents ToolFind As ToolStripButton
    Friend WithEvents ToolStripTextBox1 As ToolStripTextBox
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents Button14 As Button
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Ck1 As CheckBox

    ''' <summary>
    ''' These fields have no access modifier, so Dim makes them Private to the class while staying
    ''' visible to every part of the partial class.
    ''' </summary>
    Dim T_Rec As Integer
    Dim LoadOK As Boolean
    ''' <summary>
    ''' TC starts at 20 rather than the Integer default of 0.
    ''' </summary>
    Dim TC As Integer = 20
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so AB is 97 by 4 (indices 0 to 96 and 0 to 3); pDat
    ''' has the same shape.
    ''' </summary>
    Dim AB(96, 3) As Short
    Dim gakki As Integer
    Dim K_su As Integer         '教科数
    ''' <summary>
    ''' KC, KKC, KamokuName, ExeK and nin all run from 0 to 81, giving 82 entries each, so one loop
    ''' bound fits all of them.
    ''' </summary>
    Dim KC(81) As Integer
    Dim KKC(81) As Integer
    Dim kky(96) As Integer
    ''' <summary>
    ''' Sized by the constant MaxNinzu, so it has MaxNinzu + 1 entries; Hyoutei1 uses the same
    ''' bound.
    ''' </summary>
    Dim cck(MaxNinzu) As Integer
    Dim KamokuName(81) As String
    Dim pDat(96, 3) As Short              '生徒選択用
    ''' <summary>
    ''' TrsH is 101 by RankMax + 1, because both bounds are inclusive.
    ''' </summary>
    Dim TrsH(100, RankMax) As Short
    Dim ckdisp(100) As Integer
    Dim SeitoNO As Integer
    Dim ComChage As Boolean
    Dim FindResult As Integer
    Dim subWidth As Integer
    Dim Tatesu As Integer
    Dim Hstr As String
    Dim TitleTemp As String
    ''' <summary>
    ''' Starting at -1 instead of 0 keeps it apart from every zero-based index until it is assigned.
    ''' </summary>
    Dim SelectClass As Integer = -1                             ' 処理対象のクラス
    Dim ExeK(81) As Integer
    Dim TotalWeek As Integer
    Dim kMax As Integer = 0
    ''' <summary>
    ''' ExitSeito has 501 entries, indices 0 to 500.
    ''' </summary>
    Dim ExitSeito(500) As Integer
    Dim HyoukaBikou As String
    ''' <summary>
    ''' ave is 2 by 82: the first index is 0 or 1, and the second matches the 0-to-81 range of KC
    ''' and the other arrays declared with bound 81.
    ''' </summary>
    Dim ave(1, 81) As Single
    Dim nin(81) As Single
    Dim xMove As Integer
    Dim yMove As Integer
    Dim Hyoutei1(MaxNinzu) As String

    ''' <summary>
    ''' InitializeComponent must run first, so the WithEvents control fields exist before any
    ''' handler or other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
