''' <summary>
''' Handles sign-in. Load fixes the program folder and ini path. OK decodes each of the 200 records
''' in the random-access password file until one matches the typed name and password. It then reads
''' the subject entry at the same record number from a parallel file. Last, it sets the shared login
''' globals, loads settings, logs the login and opens the main form.
''' </summary>
Public Class LoginForm

    Private Sub LoginForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        IKDrv = My.Application.Info.DirectoryPath & "\"
        iniFile = IKDrv & "norrerex.ini"
        My.Application.Log.DefaultFileLogWriter.AutoFlush = True 'ログイン・ログアウトの行をすぐ書く
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Dim pass As New Password.password, p As ValueType = pass
        Dim psky As New Password.passky, p2 As ValueType = psky
        Dim FileID As Integer, i As Integer, rec As Integer = 0, st As String
        ' Input is trimmed and lowercased before comparison.
        Dim namae As String = StrConv(Trim(UsernameTextBox.Text), VbStrConv.Lowercase)
        Dim pw As String = StrConv(Trim(PasswordTextBox.Text), VbStrConv.Lowercase)

        Password.PassData()
        'パスワードファイル(初回は Password_Load と同じく1件目を登録)
        FileID = FreeFile() : FileOpen(FileID, IKDrv & "password", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(pass))
        ' An empty file gets 200 blank records so that any index from 1 to 200 can be read, then
        ' record 1 is seeded as an admin-level-2 account.
        If LOF(FileID) = 0 Then
            For i = 1 To 200 : pass = Nothing : FilePut(FileID, pass, i) : Next
            pass.pass = Password.PassMake("7931616", 1)
            pass.namae = Password.PassMake("ik_admin", 1)
            pass.admin = 2
            FilePut(FileID, pass, 1)
        End If
        For i = 1 To 200
            FileGet(FileID, p, i) : pass = p
            ' The record number goes to the decoder, matching the 1 used when record 1 was
            ' encoded. A stored name "tanaka taro" matches the typed name "tanaka".
            st = Password.PassOrg(TextUp(pass.namae), i) '氏名はスペースまでを照合
            If st <> "" And Split(st, " ")(0) = namae And Password.PassOrg(TextUp(pass.pass), i) = pw Then rec = i : Exit For
        Next
        FileClose(FileID)
        If rec = 0 Then
            MessageBox.Show("ユーザー名またはパスワードが違います。", "ログイン", MessageBoxButtons.OK, MessageBoxIcon.Error)
            PasswordTextBox.Clear() : PasswordTextBox.Focus()
            Exit Sub
        End If

        'ユーザー教科
        KyoukaStr = ""
        FileID = FreeFile() : FileOpen(FileID, IKDrv & "passkyouka", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(psky))
        ' Read at the same record number, so passkyouka rows must line up with password rows.
        ' KyoukaStr stays empty if the file is empty.
        If LOF(FileID) > 0 Then FileGet(FileID, p2, rec) : psky = p2 : KyoukaStr = TextUp(psky.kyouka)
        FileClose(FileID)

        LoginUser = namae
        SeisekiDrv = Password.PassOrg(TextUp(pass.Folder1), rec)
        SeitoDrv = Password.PassOrg(TextUp(pass.Folder2), rec)
        FixClass = pass.CL
        '権限 0一般 1管理者 2パスワード設定 4IK禁止 5進路部
        IkAccess = pass.admin = 1 Or pass.admin = 2 Or pass.admin = 4
        PassOK = pass.admin = 2
        StopUser = pass.admin = 4
        SinroUser = pass.admin = 5
        IniLoad()
        My.Application.Log.WriteEntry(LoginUser & ",ログイン," & Now)

        PasswordTextBox.Clear()
        Me.Hide()
        ikMAIN.Show()
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
