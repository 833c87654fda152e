''' <summary>
''' 分布表 of Tokuten(1..MaxNinzu) up to the full mark Haiten, titled TitleStr. With DataType 0 a
''' term's value (TestC 20-22) is grade × 1000 + hours of absence and the grade is counted.
''' </summary>
Public Class bunpu

    Private Sub bunpu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bunpu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim kizami, bpy, x, r, ip, ninzu As Integer
        Dim sum, sum2 As Double
        Dim maxten As Integer = -1, minten As Integer = 0
        ' As allBunpu: one band per point up to a full mark of 20, else 21 bands of 5 percent.
        If Haiten <= 20 Then
            kizami = 1
            bpy = Haiten + 1
        Else
            kizami = 5
            bpy = 21
        End If
        Dim BB(bpy) As Integer
        For r = 1 To MaxNinzu
            x = Tokuten(r)
            ' A grade of 0 (hours only) is left out like an empty entry.
            If DataType = 0 And TestC >= 20 Then x = If(x >= 1000, x \ 1000, -1)
            If x >= 0 And x <= Haiten Then
                If kizami = 1 Then ip = x Else ip = Int(x / Haiten * 100) \ 5
                BB(ip) += 1
                ninzu += 1
                sum += x
                sum2 += x * x
                If x > maxten Then maxten = x
                If ninzu = 1 Or x < minten Then minten = x
            End If
        Next
        For ip = bpy - 1 To 0 Step -1
            Grid1.Rows.Add(ip * kizami, If(BB(ip) > 0, CStr(BB(ip)), ""))
        Next
        Grid1.Rows.Add("人数", ninzu)
        If ninzu > 0 Then
            Grid1.Rows.Add("平均", Format(sum / ninzu, "0.0"))
            Grid1.Rows.Add("標準偏差", Format(Math.Sqrt(Math.Max(0, sum2 / ninzu - (sum / ninzu) ^ 2)), "0.0"))
            Grid1.Rows.Add("最高", maxten)
            Grid1.Rows.Add("最低", minten)
        End If
        Me.Text = "分布表－" & TitleStr
    End Sub
End Class
