' Designer-generated partial Windows Forms form that declares its child controls (tab pages, grids
' with text columns, combo boxes, text boxes, labels, radio button, check box, button, tooltip) as
' WithEvents fields, alongside plain form-level state fields. Dispose releases the designer's
' component container before handing off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Chousasho
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form is disposed even if releasing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone. components stays Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call runs on both the explicit and the finalizer path, so the form's window
            ' handle and controls are always released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and Friend
    ''' exposes them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents eCheck As CheckBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Grid1 As DataGridView
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Grid3 As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents ComboBox7 As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents RadioButton9 As RadioButton
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents Column19 As DataGridViewTextBoxColumn
    Friend WithEvents Column20 As DataGridViewTextBoxColumn
    Friend WithEvents Column21 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are Private and start at 0, False or Nothing until code assigns them.
    ''' </summary>
    Dim PaperType As Integer
    ''' <summary>
    ''' Array fields stay Nothing until ReDim or an assignment sizes them, so indexing them earlier
    ''' throws.
    ''' </summary>
    Dim RANK() As String
    Dim AB(,) As String
    Dim BikouMoji As String
    Dim Yakuin(,) As String
    Dim SogoTitle() As String
    Dim SogoHyouka() As String
    Dim OptABindex As Integer
    Dim BikouBun As String
    Dim KyoukaAve() As Single
    Dim SeitoNo As Integer
    Dim Rec As Integer
    Dim LoadOk As Boolean
    Dim pdfDrv As String
    Dim pdfOK As Boolean
    Dim ciniFile As String
    Dim bikoBun() As String
    Dim c2 As Integer
    Dim bunCK As Boolean
    Dim yousi As String
    Dim ckTell As String
    Dim ckKatei As String
    Dim ckab0 As String
    Dim yPage As Integer
    Dim ura As Boolean
    Private pdfPrint As Boolean
    Dim ufilename As String
#Region "章"

#End Region
End Class
