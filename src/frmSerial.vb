''' <summary>
''' Reads the answer cards of the mark-card reader on the serial port set in iniFile,
''' [マークカード] ポート and 速度, into the card file CardFileName that marktest names. The reader
''' sends each card as a line "番号,解答", the line the 旧カード panel of marktest takes; the answers
''' go into that student's record, and marktest shows them when it opens the file again.
''' </summary>
Public Class frmSerial
    ''' <summary>The file number of CardFileName while the form is open.</summary>
    Dim Fno As Integer
    ''' <summary>What the reader has sent after the last whole line.</summary>
    Dim Buf As String = ""

    Private Sub frmSerial_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        SerialPort1.Close()
        FileClose(Fno)
        Me.Dispose()
    End Sub

    Private Sub frmSerial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SerialPort1.PortName = IniFileRead("マークカード", "ポート", "/dev/ttyS0", iniFile)
        SerialPort1.BaudRate = ikInt(IniFileRead("マークカード", "速度", 9600, iniFile))
        Label1.Text = "ポート " & SerialPort1.PortName & "  " & SerialPort1.BaudRate & "bps"

        Fno = FreeFile()
        FileOpen(Fno, CardFileName, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 256)
        Try
            SerialPort1.Open()
        Catch ex As Exception
            MessageBox.Show("カードリーダーのポートを開けません。" & vbCrLf & ex.Message & vbCrLf &
                            "ポートは " & iniFile & " の [マークカード] ポート= で設定します", Me.Text)
            Exit Sub
        End Try
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Takes each whole line the reader has sent as one card: a student's card is listed in
    ''' ListBox1, any other line in ListBox2.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim p, r As Integer
        Dim ss As String
        Try
            ' Mono's ReadExisting waits for data when there is none.
            If SerialPort1.BytesToRead > 0 Then Buf &= SerialPort1.ReadExisting()
        Catch ex As System.IO.IOException
            Timer1.Stop()
            MessageBox.Show("カードリーダーからの読み取りが止まりました。" & vbCrLf & ex.Message, Me.Text)
            Exit Sub
        End Try

        p = InStr(Buf, vbLf)
        Do While p > 0
            ss = Trim(Strings.Replace(Strings.Left(Buf, p - 1), vbCr, ""))
            Buf = Mid(Buf, p + 1)
            r = CardPut(Fno, ss)
            If r > 0 Then
                ListBox1.Items.Add(trsStrClass(Bangou(r)) & " " & Namae(r))
            ElseIf ss <> "" Then
                ListBox2.Items.Add(ss)
            End If
            p = InStr(Buf, vbLf)
        Loop
        Label2.Text = "読み取ったカード " & ListBox1.Items.Count & "枚"
    End Sub

    ''' <summary>
    ''' Writes the answers of the card line "番号,解答" into that student's record of the card file
    ''' open as fno. Returns the record, 0 when the number is no student's.
    ''' </summary>
    Friend Shared Function CardPut(ByVal fno As Integer, ByVal ss As String) As Integer
        Dim md As New marktest.mark
        Dim f As ValueType = md
        Dim p As Integer = InStr(ss, ",")
        Dim r As Integer = 0
        If p > 1 Then r = RecConv(ikInt(Strings.Left(ss, p - 1)), Gakunen - 1)
        If r > 0 Then
            FileGet(fno, f, r)
            md = f
            md.ans = Mid(ss, p + 1)
            FilePut(fno, md, r)
        End If
        Return r
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
