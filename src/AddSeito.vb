''' <summary>
''' A form that adds one student to the club whose code is in the shared Flag value. The grid's
''' single row takes grade, class and number, and each edit looks up the student's record and name.
''' Button1 reads that record, puts Flag in the first empty club slot for the grade and, if the user
''' confirms, writes it back. Flag is then 1 after a save or 0 after Button2.
''' </summary>
Public Class AddSeito
    Dim DispOK As Boolean
    Dim G As Integer, C As Integer, N As Integer, r As Integer

    Private Sub AddSeito_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub


    Private Sub AddSeito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGridView1.Rows.Add("")
        ' DispOK is set only after the blank row exists, so the change handler never reads cells
        ' of a row that isn't there.
        DispOK = True
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If DispOK Then
            G = ikInt(DataGridView1(0, 0).Value)
            C = ikInt(DataGridView1(1, 0).Value)
            N = ikInt(DataGridView1(2, 0).Value)
            If G > 0 And C > 0 And N > 0 Then
                ' The student key is class*100+number (class 3, number 12 gives 312), and the
                ' grade is passed zero-based.
                r = pRec(C * 100 + N, G - 1)
                DataGridView1(3, 0).Value = pName(C * 100 + N, G - 1)
                Button1.Enabled = True
            Else
                DataGridView1(3, 0).Value = ""
                Button1.Enabled = False
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Flag = 0
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim B1 As Integer, B2 As Integer, B3 As Integer

        ' The file number depends on grade (grade 1 gives 32), and r is the record found by pRec.
        FileGet(27 + 3 * G + 2, f2, r)
        ChousaData = f2
        B1 = ChousaData.Bukatudou(G - 1)
        B2 = ChousaData.Bukatudou2(G - 1)
        B3 = ChousaData.Bukatudou3(G - 1)
        '*** 1997/05/06 ***
        If B1 < 0 Or B1 >= 100 Then B1 = 0
        If B2 < 0 Or B2 >= 100 Then B2 = 0
        If B3 < 0 Or B3 >= 100 Then B3 = 0
        ' Slot values outside 0 to 99 have been reset to 0, so 0 means an empty slot.
        If B1 > 0 And B2 > 0 And B3 > 0 Then
            MsgBox("この生徒は、既に3つの部活動が登録されていますので、" +
                Tempstr + "に登録出来ません")
            Exit Sub
        End If
        If B1 = Flag Or B2 = Flag Or B3 = Flag Then
            MsgBox("この生徒は、既に" & Tempstr & "に登録されています。")
            Exit Sub
        End If
        ' The first empty slot takes Flag, and it is saved only if the user answers Yes.
        If B1 = 0 Then
            ChousaData.Bukatudou(G - 1) = Flag
        ElseIf B2 = 0 Then
            ChousaData.Bukatudou2(G - 1) = Flag
        Else
            ChousaData.Bukatudou3(G - 1) = Flag
        End If
        If MessageBox.Show("『" & pName(100 * C + N, G - 1) & "』を 【" & Tempstr & "】に追加登録します。",
                           "部活動の登録",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
            FilePut(27 + 3 * G + 2, ChousaData, r)
            Flag = 1
            Me.Close()
        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Cut(DataGridView1)
        End If
    End Sub
End Class
