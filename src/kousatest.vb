Imports System.Drawing.Printing


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class kousatest
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label9 As Label
    Friend WithEvents ComboBox9 As ComboBox

    '-----------------------------------------------------------------------
    ''' <summary>
    ''' A bound of 63 gives 64 slots, indexed 0 to 63. This and the other arrays sized 63 use the
    ''' literal, not k_max, so changing k_max does not resize them.
    ''' </summary>
    Dim KC(63) As Integer       '各科目のコード　KC(0:科目数）
    Dim KKC(63) As Integer      '各科目のコード　KC(0:科目数）
    Dim K_SU As Integer         '科目数

    Dim zx As Integer           '作表時のHコマンド format(X) の場所　-1は相対指定
    Dim zy As Integer           '作表時のVコマンド format(Y) の場所　-1は相対指定

    ''' <summary>
    ''' This array holds MaxNinzu + 1 elements, indexed 0 to MaxNinzu.
    ''' </summary>
    Dim cck(MaxNinzu) As Integer    'クラス指定
    ''' <summary>
    ''' It starts at -1, which is below the 1-based class numbers. Code that reads it must expect
    ''' that value before a class has been chosen.
    ''' </summary>
    Dim SelectClass As Integer = -1 '選択された順位クラス スタートは１

    Dim KamokuName(63) As String
    Dim WK(63) As Integer       '得点累計用
    Dim Hai(63) As Integer      '順位計算用
    Dim Ave(63) As Single       'クラス・科目用平均点
    Dim SD(63) As Single        '標準偏差値
    Dim max(63) As Single
    Dim min(63) As Single
    Dim nin(63) As Single       '各クラスの人数

    ''' <summary>
    ''' This array has no bounds until a ReDim gives it some. Reading it before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim Dat() As Single
    '-----------------------------------------------------------------------------

    Dim Jbunpu(,) As Integer    'J分布

    Dim LoadOK As Boolean
    ''' <summary>
    ''' Boolean fields start as False until they are set.
    ''' </summary>
    Dim JbunpLoad As Boolean    'J分布はロード済み

    ''' <summary>
    ''' This gives 68 rows of 4 values, which is more rows than the 64 subject slots.
    ''' </summary>
    Dim cData(67, 3) As Double        'グラフデータ

    Dim ClNinMax As Integer

    ''' <summary>
    ''' This is a field initializer, so the path is built from IKDrv once, when the form is
    ''' constructed, and it runs before InitializeComponent. Changing IKDrv afterwards does not
    ''' change this path.
    ''' </summary>
    Dim sIniFile As String = IKDrv & "seiseki.ini"

    Dim xMove As Integer
    Dim yMove As Integer

    ''' <summary>
    ''' The WithEvents controls are Nothing until InitializeComponent assigns them. Their Handles
    ''' clauses take effect only when they are assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even when disposing the components throws.
        Try
            ' The components field stays Nothing when the designer adds no components, so it is
            ' checked before use.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
