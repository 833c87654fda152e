''' <summary>ログイン, データファイル新規作成 / 修正 and パスワード.</summary>
Public Class StartTests
    Inherits ProgramTest

    ''' <summary>
    ''' Shows a LoginForm, points IKDrv and iniFile at the school root, fills both boxes and clicks
    ''' OK. Whether the login succeeded is seen through Main.
    ''' </summary>
    Private Shared Sub Login(user As String, pw As String)
        Dim f As New LoginForm
        f.Show()
        IKDrv = School.Root : iniFile = School.Root & "norrerex.ini"
        f.UsernameTextBox.Text = user
        f.PasswordTextBox.Text = pw
        f.OK.PerformClick()
    End Sub

    ''' <summary>
    ''' Returns Nothing while no ikMAIN is open, which is how a refused login shows up.
    ''' </summary>
    Private Shared Function Main() As ikMAIN
        Return Application.OpenForms.OfType(Of ikMAIN).FirstOrDefault
    End Function

    <Fact>
    Public Sub SeededAccountLogsInAndAWrongPasswordIsRefused()
        School.Use()
        Using a As New Answer
            ' The Answer object captures the message box text instead of showing it. The wrong
            ' password must leave the main window closed.
            Login("ik_admin", "0000000")
            Assert.Contains("ユーザー名またはパスワードが違います。", a.Texts)
            Assert.Null(Main())
            ' The user name in a different case still logs in, and LoginUser holds it in lower
            ' case.
            Login("IK_Admin", "7931616")
            Assert.NotNull(Main())
            Assert.Equal("ik_admin", LoginUser)
            Assert.True(IkAccess And PassOK)
        End Using
    End Sub

    <Fact>
    Public Sub MainWindowOpensTheClickedToolAndKeepsTheDaysText()
        School.Use()
        Dim m As New ikMAIN
        m.Show()
        m.TextBox1.Text = "遠足"
        ' LL is a non-public instance field, so it is read through reflection to reach the
        ' window's link labels.
        Dim ll = CType(GetType(ikMAIN).GetField("LL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m), LinkLabel())
        Dim shown As New List(Of String)
        Using a As New Answer
            ' The lambda is declared first so it can refer to itself. When the dialog arrives
            ' before Load has filled ComboBox9, it registers itself again and waits for the next
            ' appearance.
            Dim read As Action(Of Form) = Nothing
            read = Sub(f)
                       Dim k = CType(f, kousatest)
                       If k.ComboBox9.SelectedIndex < 0 Then         ' Load (its DoEvents lets this timer in) still runs
                           a.OnDialog("kousatest") = read
                       Else
                           shown.Add(k.kousaList.Text)
                           k.Close()
                       End If
                   End Sub
            ' 小テスト処理, then 考査別処理, each clicked with no hover before it
            For Each n In {22, 21}
                ' The handler is set anew before each click, since each link opens its own
                ' kousatest.
                a.OnDialog("kousatest") = read
                ' School.Raise calls the protected OnLinkClicked directly with the link's first
                ' Link, so no mouse hover comes before it.
                School.Raise(ll(n), "OnLinkClicked", New LinkLabelLinkClickedEventArgs(ll(n).Links(0)))
            Next
        End Using
        ' the exam tool opened on the short test's slot 19
        Assert.Equal({"小テスト", "１学期中間考査"}, shown)
        ' coming back to the window reloaded the day's text unsaved
        School.Raise(m, "OnActivated", EventArgs.Empty)
        Assert.Equal("遠足", m.TextBox1.Text)
        m.TextBox1.Text = ""
        ' The window is activated again with the box empty.
        School.Raise(m, "OnActivated", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub MakeFileBuildsTheManagementAndGradeFiles()
        School.GradeTool()
        ' 2 classes of 50 records; seats up to the enrolment of 30 have a number
        Assert.Equal(100, MaxNinzu)
        ' Each class has 50 records. Seat 130 (class 1, seat 30) is record 30, seat 131 lies past
        ' the enrolment of 30 and gives 0, and seat 201 (class 2, seat 1) is record 51.
        Assert.Equal(30, RecConv(130, 0))
        Assert.Equal(0, RecConv(131, 0))
        Assert.Equal(51, RecConv(201, 0))
        Assert.Equal("上田　次郎", Namae(RecConv(103, 0)))
        ' the grade file starts with every score unset and knows its 管理 folder
        Assert.Equal(-1S, seisekiGet(3, 61, 30))
        Assert.Equal({-1S, -1S}, {seisekiGet(13, 20, 700), seisekiGet(19, 20, 700)})
        Assert.Equal("１学期中間考査", Tname(1))
        Assert.Equal(5, Flag)
    End Sub

    <Fact>
    Public Sub ModifyingTheManagementFileKeepsTheStudents()
        School.Use()
        Dim d = School.Root & "mod\"
        School.MakeKanri(d, 50, 1)
        Dim seting = d & "Seting"
        ' The NAME size is taken first, so an unchanged length afterwards shows the student
        ' records were not rebuilt.
        Dim before = File.ReadAllBytes(d & "NAME").Length
        ' データファイル修正 (Flag 2): the box 生徒データを初期化 starts off
        SeitoDrv = d : ClassMax = 1 : kai1 = 50 : gaku1 = 1 : Flag = 2
        Using a As New Answer
            Dim f As New makeFile
            f.Show()
            Assert.False(f.CheckBox2.Checked)
            f.TextBox2.Text = "51"
            ' Index 2 of ComboBox1 is read back from the file as ClnSu 3.
            f.ComboBox1.SelectedIndex = 2
            f.Button2.PerformClick()
            f.Close()
        End Using
        Assert.Equal(before, File.ReadAllBytes(d & "NAME").Length)
        ' KanriFile is a structure. It is boxed into a ValueType so FileGet can fill it, then
        ' unboxed back into k.
        Dim k As New KanriFile, b As ValueType = k
        ' Random access with the record length of the structure, reading record 1 only.
        FileOpen(90, seting, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(k))
        FileGet(90, b, 1)
        FileClose(90)
        k = b
        Assert.Equal(51S, k.kaisei)
        Assert.Equal(3S, k.ClnSu)
    End Sub

    <Fact>
    Public Sub MakeFileRefusesAMissingEntryAndWritesNothing()
        School.Use()
        Dim d = School.Root & "none\"
        ' The drive paths are blanked so nothing but the typed folder could be used. Every field
        ' is filled except the graduation year.
        SeitoDrv = "" : SeisekiDrv = "" : Flag = 1
        Using a As New Answer
            Dim f As New makeFile
            f.Show()
            f.TextBox1.Text = d
            f.TextBox2.Text = "46"
            f.ComboBox4.SelectedIndex = 1
            f.txtInto.Text = "2024/4/8"
            f.Button2.PerformClick()
            Assert.Contains("卒業年度が未入力です", a.Texts)
            f.Close()
        End Using
        ' The refused entry must leave the typed folder uncreated.
        Assert.False(Directory.Exists(d))
    End Sub

    <Fact>
    Public Sub EkamokuSavesAnEnglishNameOnYesAndDropsItOnNo()
        School.Use()
        Using a As New Answer
            Dim k As New ekamoku
            k.Show()
            k.Grid1(1, 0).Value = "Japanese"
            k.ToolStripComboBox1.SelectedIndex = 1      ' the prompt is answered Yes
            ' The first prompt gets the default reply. From here on prompts are answered No, so
            ' the second edit is refused.
            a.Reply = DialogResult.No
            k.Grid1(1, 0).Value = "Modern Japanese"
            k.Close()
            Assert.Equal(2, a.Texts.Count)
        End Using
        ' Reloading from file shows what was saved: the name confirmed with Yes is kept and the
        ' refused one is not stored.
        ChoKamokuOpen()
        Assert.Equal("Japanese", eKyoukaName(1))
        Assert.Equal("", eChousaKamoku(1))
    End Sub

    <Fact>
    Public Sub PasswordAddsAUserWhoLogsIntoTheSchool()
        School.Use()
        Using a As New Answer
            Dim p As New Password
            p.Show()
            p.Grid1(1, 1).Value = "tanaka"
            p.Grid1(2, 1).Value = "pw22"
            ' The password is typed in a different case, and it is treated as the one just
            ' entered, so the duplicate message appears.
            p.Grid1(2, 2).Value = "PW22"                ' the same password, as login reads it
            Assert.Equal({"このパスワードは、既に登録済みです。"}, a.Texts)
            a.Texts.Clear()
            ' The new user's grade and management folders are taken from the test school.
            p.Grid1(3, 1).Value = School.Grade
            p.Grid1(4, 1).Value = School.Kanri
            p.Grid1(0, 1).Value = "1"
            p.Close()
            Login("tanaka", "pw22")
            Assert.Empty(a.Texts)
            Assert.NotNull(Main())
            Assert.Equal(School.Kanri, SeitoDrv)
            Assert.True(IkAccess)
            ' The added user gets access but, unlike the seeded account, PassOK is False. The "1"
            ' in column 0 becomes Gakunen 1.
            Assert.False(PassOK)
            Assert.Equal(1, Gakunen)
        End Using
    End Sub

End Class
