' Designer-generated part of a Windows Forms form class whose constructor builds the controls
' through InitializeComponent and whose Dispose releases the designer's component container before
' the base form is disposed. It also declares grid columns, a combo box and the form's shared
' state, including per-student arrays sized by MaxNinzu and score statistics such as the total,
' highest and lowest points and the head count, according to its own comments.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class marktest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run here before any control is used; field initializers such as EX1
    ''' and LoadOK have already run by this point.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if releasing the
        ' components throws.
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents so that Handles clauses can attach to them, but they are not
    ''' created in this part.
    ''' </summary>
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents ComboBox10 As ComboBox

    Dim MarkFileTitle As String
    ''' <summary>
    ''' EX1 and EX2 together form a two-row, 100-column ruler: EX1 holds the tens digit and EX2 the
    ''' units digit, so at position 10 EX1 shows "1" over EX2's "0".
    ''' </summary>
    Dim EX1 As String = "         1111111111222222222233333333334444444444555555555566666666667777777777888888888899999999990"
    Dim EX2 As String = "1234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890"

    Dim saitenType As String
    ''' <summary>
    ''' An upper bound of MaxNinzu gives each array MaxNinzu+1 slots, with indices 0 to MaxNinzu.
    ''' </summary>
    Dim prSeitoStr(MaxNinzu) As String
    Dim prtSeitoNO(MaxNinzu) As String
    '-------------------------------------------------------------------------------
    '   初期設定
    '-------------------------------------------------------------------------------
    Dim TC As Integer
    Dim DataReadFlag As Boolean
    '---------------
    '   採点結果
    '---------------
    Dim cck(MaxNinzu) As Integer
    Dim LoadOK As Boolean = False
    Dim Exsu As Integer     '設問数
    Dim OpenFlag As Integer

    ''カード設定
    Dim AnsCard As String
    Dim HaitenCard As String
    Dim KankaiCard As String
    Dim JunCard As String
    Dim TypeCard As String
    Dim CardNAME(10) As String

    ''' <summary>
    ''' SP is indexed 0 to 60 by 0 to 120.
    ''' </summary>
    Dim SP(60, 120) As Integer
    Dim SS As Double, VV As Double, SD As Double, Ave As Double
    Dim JunCul(360) As Integer

    Dim ReadFlag As Boolean


    Dim Goukeiten As Integer    '合計点
    Dim W_Haiten As Integer
    Dim M_Haiten As Integer

    Dim maxten As Integer       '最高点
    Dim minten As Integer       '最低点
    Dim ninzu As Integer        '人数

    '------- 一般変数 ------

    Dim MarkFile As String
    Dim SelectClass As Integer    '学級選択

    Dim MarkData As mark
    Dim f19 As ValueType = MarkData
    Dim kusi As Boolean = True
    Dim Kosuu As Integer

    Dim xMove, yMove As Integer
End Class
