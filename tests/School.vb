''' <summary>
''' A small school made once the way a new user makes it: データファイル新規作成 builds the
''' 管理ファイル (2 classes of 30, 1年) and, after 生徒マスター has named five students, the
''' 学年ファイル beside it. Each test then calls Use (the paths and globals ikMAIN sets after
''' login) and KanriTool or GradeTool (what ikMAIN's link dispatch does before it opens a tool).
''' </summary>
Friend Module School
    Public Root, Kanri, Grade As String
    ''' <summary>Record, number, name and sex of the students entered through Master.</summary>
    Public ReadOnly Students As (Rec As Integer, No As Integer, Name As String, Sex As Integer)() = {
        (1, 101, "青木　一郎", 1), (2, 102, "井上　花子", 2), (3, 103, "上田　次郎", 1),
        (51, 201, "江川　三郎", 1), (52, 202, "小川　桃子", 2)}
    Private made As Boolean

    ''' <summary>Folders end with "\" as the program's paths do (MONO_IOMAP maps it).</summary>
    Public Sub Use()
        If Not made Then Make()
        IKDrv = Root : iniFile = Root & "norrerex.ini"
        IniLoad()
        SeitoDrv = Kanri : SeisekiDrv = Grade : GakuDrv = Grade
        KyoukaStr = "" : kyc = 0 : FixClass = 0 : IkAccess = True : FixClassOnly = False : SelectOnly = False
        kai1 = 45 : kai2 = 45 : gaku1 = 1 : gaku2 = 1 : Gakunen = 1 : ClassMax = 2
        KanriTrs() : ChousaTrs() : GetRecord()
        ' the rest of ikMAIN_Load: the 換算 and 週数 tables and the code tables
        MainWindow.Run("GetdefaultTrs")
        MainWindow.Run("GetdefaultWeeks")
        CodeFileOpen()
    End Sub

    ''' <summary>ikMAIN's dispatch for a 管理ファイル tool (LL 11–15, 30–33, 38–41, …).</summary>
    Public Sub KanriTool()
        Use()
        DataDrv = SeitoDrv
        CkFileOpen(SeitoDrv & "在籍.chk")
        SetReadOnly()
    End Sub

    ''' <summary>ikMAIN's dispatch for a 学年ファイル tool (LL 6, 7, 17–28, 34–37, 42–44).</summary>
    Public Sub GradeTool()
        Use()
        DataDrv = SeisekiDrv
        SeisekiOpen()
        KamokuDataOpen()
        MainWindow.Run("TestOpen")
        CkFileOpen(SeisekiDrv & "在籍.chk")
    End Sub

    ''' <summary>Record rec of a random file as saved, read with the test's own file number.</summary>
    Public Function Read(Of T As Structure)(file As String, rec As Integer) As T
        ' reopening the program's files writes out what its file numbers still buffer
        SeisekiOpen()
        Dim r As New T, b As ValueType = r
        Dim n = FreeFile()
        FileOpen(n, file, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(r))
        FileGet(n, b, rec)
        FileClose(n)
        Return CType(b, T)
    End Function

    Private Sub Make()
        made = True
        Root = DataTests.NewFolder().TrimEnd("/"c) & "\"
        Kanri = Root & "45回生\"
        Grade = Root & "g1\"
        IKDrv = Root : iniFile = Root & "norrerex.ini"
        IniLoad()
        MakeKanri(Kanri, 45, 2)
        SeitoDrv = Kanri : Gakunen = 1 : ClassMax = 2 : IkAccess = True : FixClass = 0
        KanriTrs() : GetRecord()
        DataDrv = SeitoDrv : SetReadOnly()
        Dim m As New Master
        m.Show()
        For Each c In {1, 2}
            m.ComboBox2.SelectedIndex = c
            For Each s In Students.Where(Function(x) x.No \ 100 = c)
                m.DataGridView1(2, s.No Mod 100 - 1).Value = s.Name
                m.DataGridView1(4, s.No Mod 100 - 1).Value = CStr(s.Sex)
            Next
        Next
        m.Close()
        MakeGrade(Kanri, Grade, 45, 2, 1)
        ' 科目の作成: 現代の国語 and 言語文化 (codes 1, 2; 2 単位) and 数学Ⅰ (code 61, 3 単位)
        GradeTool()
        Dim k As New Kcode
        k.Show()
        k.Grid1(1, 0).Value = "現代の国語"
        k.Grid1(3, 0).Value = "２"
        k.Grid1(1, 1).Value = "言語文化"
        k.Grid1(3, 1).Value = "2"
        k.ToolComboBox1.SelectedIndex = 3
        k.Grid1(1, 0).Value = "数学Ⅰ"
        k.Grid1(3, 0).Value = "3"
        k.Close()
    End Sub

    ''' <summary>Clicks a button as a user does: the tab pages that hold it are brought to the front first.</summary>
    Public Sub Click(b As Button)
        Dim p As Control = b.Parent
        Do While p IsNot Nothing
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        Loop
        b.PerformClick()
    End Sub

    ''' <summary>Ticks the first n entries of the print dialog's list and no others; returns the dialog.</summary>
    Public Function Tick(p As PrtOption, n As Integer) As PrtOption
        For i = 0 To p.CheckedListBox1.Items.Count - 1
            p.CheckedListBox1.SetItemChecked(i, i < n)
        Next
        Return p
    End Function

    ''' <summary>A user's action that has no public trigger (a cell content click, a double click): the control's On… method.</summary>
    Public Sub Raise(control As Object, method As String, e As EventArgs)
        control.GetType.GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance,
                                  Nothing, {e.GetType}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' A subject in a slot of a test (code at 670, full marks ×10 at 668) or of a term (code at
    ''' 665), and the scores of records, written with SeisekiWrite as the entry tools write them.
    ''' </summary>
    Public Sub Scores(t As Integer, slot As Integer, code As Integer, ParamArray recValue() As Integer)
        If t < 20 Then
            SeisekiWrite(t, slot, 670, code)
            SeisekiWrite(t, slot, 668, 1000)
        Else
            SeisekiWrite(t, slot, 665, code)
        End If
        For i = 0 To recValue.Length - 1 Step 2
            SeisekiWrite(t, slot, recValue(i), recValue(i + 1))
        Next
    End Sub

    ''' <summary>Answers kSet (the subject chooser) with a subject and, for a test, its full mark.</summary>
    Public Sub PickSubject(a As Answer, kyouka As Integer, name As String, Optional haiten As Integer = 100)
        a.OnDialog("kSet") = Sub(f)
                                 Dim k = CType(f, kSet)
                                 k.ComboBox1.SelectedIndex = kyouka - 1
                                 k.ListBox1.SelectedIndex = k.ListBox1.Items.IndexOf(name)
                                 k.TextBox1.Text = CStr(haiten)
                                 k.Button1.PerformClick()
                             End Sub
    End Sub

    ''' <summary>データファイル新規作成, tab 管理ファイル: the controls filled and Button2 pressed.</summary>
    Public Sub MakeKanri(folder As String, kaisei As Integer, classes As Integer, Optional seats As Integer = 30)
        SeitoDrv = "" : SeisekiDrv = "" : Flag = 1
        Using a As New Answer
            Dim f As New makeFile
            f.Show()
            f.TextBox1.Text = folder
            f.TextBox2.Text = CStr(kaisei)
            f.ComboBox1.SelectedIndex = classes - 1
            f.ComboBox3.SelectedIndex = seats - 30
            f.ComboBox4.SelectedIndex = 1
            f.txtInto.Text = "2024/4/8"
            f.txtGrad.Text = "2027/3/1"
            f.Button2.PerformClick()
        End Using
    End Sub

    ''' <summary>データファイル新規作成, tab 学年ファイル, opened with the 管理 folder known.</summary>
    Public Sub MakeGrade(kanriFolder As String, folder As String, kaisei As Integer, classes As Integer, year As Integer)
        SeitoDrv = kanriFolder : SeisekiDrv = folder : Flag = 1
        kai1 = kaisei : ClassMax = classes : gaku1 = year : gaku2 = year
        Using a As New Answer
            Dim f As New makeFile
            f.Show()
            f.TabControl1.SelectedIndex = 1
            f.Button2.PerformClick()
        End Using
    End Sub
End Module
