' A Windows Forms form whose declarations hold its controls and the fixed-size arrays its logic
' works on. The constructor builds the controls through InitializeComponent, and Dispose frees the
' component container before the base form is torn down. The controls are Friend WithEvents
' fields, so handlers in this class can bind to them with Handles clauses. Many of the arrays
' share an upper bound of 81, so a single index reaches matching entries across them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class kHyoutei2
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a different control to one of these fields moves any
    ''' Handles-bound handlers to the new instance.
    ''' </summary>
    Friend WithEvents Button7 As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents FlowLayoutPanel7 As FlowLayoutPanel
    Friend WithEvents Label8 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents FlowLayoutPanel8 As FlowLayoutPanel
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Button3 As Button
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Button4 As Button
    Friend WithEvents ToolBarChage As ToolStripButton
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents ListBox3 As ListBox
    Friend WithEvents Button2 As Button
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents opGrid As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ListBox4 As ListBox
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ToolButton1 As ToolStripButton
    Friend WithEvents ToolNin As ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents ToolLabel1 As ToolStripLabel
    Friend WithEvents ToolLabel2 As ToolStripLabel
    Friend WithEvents ToolLabel3 As ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolFind As ToolStripLabel
    Friend WithEvents ProgressBar1 As ToolStripProgressBar
    Friend WithEvents Label6 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents Column19 As DataGridViewTextBoxColumn
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ToolStripTextBox1 As ToolStripTextBox
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents Label1 As Label

    Dim LoadOK As Boolean
    Dim zx, zy As Integer
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so AB holds 101 by 4 Short values, indexed 0 to 100
    ''' and 0 to 3.
    ''' </summary>
    Dim AB(100, 3) As Short
    Dim gakki As Integer 			 '現在処理中の学期
    Dim K_su As Integer 			 '科目＋クラス数
    ''' <summary>
    ''' KC, KKC, nin, KamokuName, KamokuTitle, T and BunKamoku each have 82 slots, 0 through 81. The
    ''' second dimensions of Ave, D, DCK and cData match that length.
    ''' </summary>
    Dim KC(81) As Integer
    Dim KKC(81) As Integer
    Dim Ave(2, 81) As Single
    Dim nin(81) As Single
    ''' <summary>
    ''' The length is Module1.MaxNinzu + 1, so it follows that constant when the field is created.
    ''' </summary>
    Dim cck(Module1.MaxNinzu) As Integer
    Dim KamokuName(81) As String
    Dim KamokuTitle(81) As String
    Dim pDat(96, 3) As Short
    ''' <summary>
    ''' The second dimension runs from 0 to Module1.RankMax + 1, the "*" that 評価・欠時入力 takes.
    ''' </summary>
    Dim TrsH(100, Module1.RankMax + 1) As Short	 '追加
    Dim ckdisp(100) As Integer				 '第一
    Dim DispType As Integer
    Dim FindResult As Integer
    Dim Have(22, 1) As Single

    Dim SelectClass As Integer 		 'Select Box 用のクラスポインタ
    Dim D(3, 81) As Integer
    Dim DCK(3, 81) As Integer
    Dim T(81) As Integer
    Dim Border As Integer
    Dim Border2 As Integer
    Dim cData(81, 3) As Double
    Dim TotalWeek As Integer
    ''' <summary>
    ''' This is read once, as the instance is constructed. Later assignments to SeisekiDrv do not
    ''' reach this field.
    ''' </summary>
    Dim kyDrv As String = SeisekiDrv
    Dim xMove As Integer
    Dim yMove As Integer
    Dim BunKamoku(81) As String

    ''' <summary>
    ''' Field initializers such as kyDrv and the arrays run before this body, and the controls exist
    ''' only after InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block lets the base form dispose even if releasing the components throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
