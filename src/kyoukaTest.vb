' Holds the designer-generated declarations for a Windows Forms window: its control fields, a
' block of form-level arrays and counters, the constructor and the Dispose override. The controls
' include several DataGridViews on tab pages, a tool strip with buttons and combo boxes, two
' PrintDocument objects, and groups of check boxes, combo boxes and list boxes. The arrays are
' fixed-size state shared by every method of this partial class, so their declared bounds set the
' index limits those methods must stay within. Construction must run InitializeComponent before
' any control field is used, and disposal releases the components container before handing off to
' the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class kyoukaTest
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is WithEvents, so a method with a Handles clause for it is attached
    ''' automatically, and assigning a new control to the field moves that handler to the new
    ''' instance; until InitializeComponent runs, every one of these fields is Nothing.
    ''' </summary>
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolBarSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents hGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents BaseFileList As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents CmbGakki As System.Windows.Forms.ComboBox
    Friend WithEvents ToolBarBunpu As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents sGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents DOWN As System.Windows.Forms.Button
    Friend WithEvents UP As System.Windows.Forms.Button
    ''' <summary>
    ''' Fields written with short type names such as CheckBox, TextBox or Label resolve through a
    ''' namespace import to the same System.Windows.Forms types as the fully qualified declarations.
    ''' </summary>
    Friend WithEvents CkPhoto As CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents BanTxt As TextBox
    Friend WithEvents Bar1 As ProgressBar
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents kGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Listkamoku As System.Windows.Forms.ListBox
    Friend WithEvents FlowLayoutPanel4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents fGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FlowLayoutPanel5 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CmbFind As System.Windows.Forms.ComboBox
    Friend WithEvents JPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Jtxt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Jtxt2 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbGR As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents AveGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents FlowLayoutPanel6 As FlowLayoutPanel
    Friend WithEvents Label9 As Label
    Friend WithEvents Ck退学 As CheckBox
    Friend WithEvents Ck休学 As CheckBox
    Friend WithEvents Ck留学 As CheckBox

    Dim FileTitle As String

    ''' <summary>
    ''' VB array bounds are inclusive upper bounds from zero, so kk holds 20 by 62 = 1240 Integers,
    ''' with indexes 0 to 19 and 0 to 61.
    ''' </summary>
    Dim kk(19, 61) As Integer
    ''' <summary>
    ''' TC through Nin, plus KamokuName and Dat, each declare an upper bound of 60 and so have 61
    ''' slots, indexes 0 to 60; an index of 61 throws IndexOutOfRangeException even though kk's
    ''' second dimension accepts it.
    ''' </summary>
    Dim TC(60) As Integer
    Dim KC(60) As Integer
    Dim KKC(60) As Integer
    Dim WK(60) As Integer
    Dim Hai(60) As Integer
    ''' <summary>
    ''' Ave, SD, Max, Min and Nin are Single, unlike the Integer arrays above, so values stored in
    ''' them keep fractional parts.
    ''' </summary>
    Dim Ave(60) As Single
    Dim SD(60) As Single
    Dim Max(60) As Single
    Dim Min(60) As Single
    Dim Nin(60) As Single
    Dim K_su As Integer
    Dim KamokuName(60) As String
    Dim loadOK As Boolean = False
    Dim Dat(60) As Single
    ''' <summary>
    ''' SeitoData, and EQ_NO further down, each have 501 slots, indexes 0 to 500.
    ''' </summary>
    Dim SeitoData(500) As Single

    ''' <summary>
    ''' Hrank and TsX have 22 slots (0 to 21), one more than HBunpu, HX and HC with 21 slots each (0
    ''' to 20), so a loop bounded by one group can overrun the other.
    ''' </summary>
    Dim Hrank(21) As Double
    Dim Have As Single
    Dim minTS As Single
    Dim maxTS As Single
    ''' <summary>
    ''' HtDAT has two rows, 0 and 1, each with MaxNinzu + 1 columns; cck is sized to the same
    ''' MaxNinzu + 1 count, so a column index valid in one is valid in the other.
    ''' </summary>
    Dim HtDAT(1, MaxNinzu) As Single
    Dim HBunpu(20) As Single
    Dim TrsFlag As Integer
    Dim TsX(21) As Integer
    Dim HX(20) As Integer
    Dim HC(20) As Integer
    Dim DispOk As Boolean
    Dim cck(MaxNinzu) As Integer 'チェックボックスの条件に合った生徒

    '分布配列
    Dim Jbunpu(,) As Integer
    ''' <summary>
    ''' Starts at -1, below every array's lower bound of 0, so using it as an index before it is
    ''' assigned would throw.
    ''' </summary>
    Dim SelectClass As Integer = -1
    '分布をプリントする時
    Dim JbunpLoad As Boolean
    ''' <summary>
    ''' cData is 62 by 4 Doubles; Jbunpu, declared just above with rank two but no bounds, stays
    ''' Nothing until a ReDim or assignment gives it a size.
    ''' </summary>
    Dim cData(61, 3) As Double

    Dim ABchk As Boolean
    Dim SStotal As Single
    Dim ssNin As Integer

    Dim EQ_NO(500) As Integer

    Dim xMove As Integer
    Dim yMove As Integer

    ''' <summary>
    ''' InitializeComponent creates and lays out the controls and has to come first, because every
    ''' control field is Nothing before it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components container
        ' throws, so the base form's resources are still released.
        Try
            ' When disposing is False the call comes from finalization, so the managed components
            ' container is left untouched; the Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
