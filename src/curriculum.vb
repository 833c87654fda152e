' A Windows Forms form whose partial part declares curriculum, per-student and check box arrays
' and releases designer components on disposal.
Partial Public Class curriculum
    Inherits System.Windows.Forms.Form

    Dim KamokuAdd As Boolean = False
    Dim SentakuMei(3, 270) As String
    Dim KamokuHelp(25) As String
    Dim Cdata(ClassMax + 1, 310) As Integer
    Public f16 As ValueType = kamoku, f17 As ValueType = cldata
    ''' <summary>
    ''' VB array bounds are upper indexes, so each per-student array holds 1001 entries, 0 to 1000.
    ''' </summary>
    Dim SeitoClass(1000) As Integer
    Dim SeitoAC(1000) As Integer
    Dim SeitoSex(1000) As Integer
    Dim Level As Integer = 0           '入力レベル
    Dim KKdisp(10) As Boolean 'チェックボックスへの読出し中フラグ
    Dim ChkGR(1, 10) As CheckBox
    Dim MaxK(9) As Integer 'カリキュラム提供科配列 1995.6.12

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes base disposal run even when disposing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
