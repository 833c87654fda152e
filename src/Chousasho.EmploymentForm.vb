' Prints one sheet of an employment-application survey form as a PrintPage handler, drawing every
' rule and every piece of text directly with GDI+. It first copies the current record from several
' open record files into shared fields. It then lays out the left column: student identity, a
' subject and grade grid read from Grid1, and credit totals. Next it draws the right column:
' activities, attendance, physical data, a personal statement read from a text file, the writer,
' and the certification block. One font variable is disposed and recreated whenever the size
' changes, and all drawing objects are disposed at the end.
Imports System.Drawing.Printing

Partial Public Class Chousasho
    Inherits Form

    ''' <summary>
    ''' Draws the whole sheet in a single call and never sets e.HasMorePages, so each PrintPage
    ''' event yields exactly this page. Every position is an offset from StartX/StartY, or from
    ''' tableX for the right-hand column.
    ''' </summary>
    Private Sub chosasho2(sender As Object, ByVal e As PrintPageEventArgs)
        ' LineKeisen is never changed, so comparing a checkbox's Checked value with it only tests
        ' whether the box is ticked.
        Dim LineKeisen As Boolean = True
        Dim i, j, k As Integer

        Dim tableX, StartY As Single
        Dim x0, x, y, dy, postCenter As Single
        Dim StartX As Single
        ' Despite the comment, RowsMaxLine is used below as a 4-unit text inset and padding inside
        ' cells, not as a row count.
        Dim RowsMaxLine As Integer = 4 '予定行数
        Dim GyouNo As Integer
        Dim Moji, Moji2 As String
        ' font7 is used only for the title; mincho7 is the working font that is swapped many times
        ' below.
        Dim font7 As New Font("ＭＳ 明朝", 16, FontStyle.Regular)
        Dim mincho7 As New Font("ＭＳ 明朝", 7, FontStyle.Regular)
        Dim renpitch As Single
        Dim AddrZure As Integer

        Dim pn As New Pen(Color.Black, 0.5)
        Dim psn As New Pen(Color.White, 0.5)
        ' LineLimit makes DrawString into a rectangle show only whole lines that fit, so
        ' overflowing text is cut at the last complete line instead of being clipped mid-glyph.
        Dim mojiStyle As New StringFormat(StringFormatFlags.LineLimit)
        Dim mojiCenter As New StringFormat() With {
            .Alignment = StringAlignment.Center '中央により配置
        }    'センタリング
        Dim mojiRight As New StringFormat() With {
            .Alignment = StringAlignment.Far '
        }    '右より配置

        ' Each FileGet reads record number Rec from the file opened under that file number, so
        ' those files must already be open and Rec set before printing starts; the copies made
        ' below are what the rest of the method reads.
        FileGet(1, f1, Rec) '生徒ファイル
        FileGet(3, f3, Rec) '所見ファイル
        FileGet(11, f11, Rec) '共有ファイル１
        FileGet(12, f12, Rec) '共有ファイル２
        FileGet(13, f13, Rec) '共有ファイル３
        FileGet(14, f14, Rec) '共有ファイル４
        FileGet(44, HD, Rec) '保健ファイル
        SeisekiData = f3
        SeitoData = f1
        dd1 = f11
        dd2 = f12
        dd3 = f13
        dd4 = f14
        Helth = HD

        ' Counts pages across print events; it is shared state, not local to this call.
        PageCount += 1
        '学籍の記載
        GyouNo = 14
        TitleStr = "調　　　査　　　書"

        'タイトルの頭だし
        StartX = Leftmerge - lm
        ' The left tables span 496 units from StartX; the title is centred at StartX+252, near
        ' their middle.
        StartY = UpMerge - tm
        '高等学校統一用紙２の場合
        tableX = StartX + 512 '右側欄のLeftmarginを決定する
        x0 = StartX : y = StartY  'タイトルの左上
        e.Graphics.DrawString(TitleStr, font7, Brushes.Black, StartX + 252, y - 8, mojiCenter) 'タイトルの印字

        y = y + 32

        ' dy is set 16 above y and raised by 16 before the right column is drawn, so the right
        ' column's top lines up with the top of the student box.
        dy = y - 16

        '生徒情報の欄
        e.Graphics.DrawRectangle(pn, StartX, y, 248 * 2, 132) '表枠
        e.Graphics.DrawLine(pn, StartX + 248, y, StartX + 248, y + 132) '中線
        e.Graphics.DrawLine(pn, StartX + 248 + 24, y, StartX + 248 + 24, y + 132) ' 中線

        '高統(2)の場合の追加線
        e.Graphics.DrawLine(pn, StartX + 44, y, StartX + 44, y + 64) '中線
        e.Graphics.DrawLine(pn, StartX + 216, y, StartX + 216, y + 64) ' 中線
        e.Graphics.DrawLine(pn, StartX + 24, y + 64, StartX + 24, y + 132) '中線
        ' A pen's DashStyle persists, so it is set back to Solid right after the dashed inner
        ' lines; otherwise every later line would be dashed.
        pn.DashStyle = Drawing2D.DashStyle.Dash
        e.Graphics.DrawLine(pn, StartX, y + 16, StartX + 248, y + 16) ' 中線
        e.Graphics.DrawLine(pn, StartX + 248 + 24, y + 32, StartX + 248 * 2, y + 32) '表枠内線 横 改行なし
        pn.DashStyle = Drawing2D.DashStyle.Solid

        e.Graphics.DrawLine(pn, StartX, y + 64, StartX + 248 * 2, y + 64) ' 中線

        e.Graphics.DrawLine(pn, StartX, y + 48 + 16 + 32, StartX + 248, y + 48 + 16 + 32) ' 中線
        e.Graphics.DrawLine(pn, StartX + 248 + 24, y + 48 + 16 + 32, StartX + 248 * 2, y + 48 + 16 + 32) ' 中線

        Dim Hyouka As Integer
        Dim J7_Rec As RectangleF

        ' With CheckKatei ticked, the bottom-left row holds two label/value pairs split at 96 and
        ' 112. Otherwise only the department label is drawn, and its value is centred across the
        ' wider cell.
        If CheckKatei.Checked Then
            If CheckKatei.Checked = LineKeisen Then
                '学科名
                e.Graphics.DrawLine(pn, StartX + 48 * 2, y + 48 + 16 + 32, StartX + 48 * 2, y + 48 + 16 + 32 + 36) '中央深線 最終行含
                e.Graphics.DrawLine(pn, StartX + 56 * 2, y + 48 + 16 + 32, StartX + 56 * 2, y + 48 + 16 + 32 + 36) '中央深線 最終行含
                Moji = "課程名" '
                For j = 1 To 3
                    ' Mid is 1-based, so j = 1..3 takes one character at a time and stacks the
                    ' label vertically, 10 units per character.
                    e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, StartX + 6 * 2, y + 48 + 16 + 32 + (j - 1) * 10 + 2, mojiCenter)
                Next
                Moji = "学科名" '
                For j = 1 To 3
                    e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, StartX + 52 * 2, y + 48 + 16 + 32 + (j - 1) * 10 + 2, mojiCenter)
                Next
                ' Each size change disposes the old font before assigning a new one, so mincho7
                ' always holds one live font; a size stays in effect for later draws until the
                ' next swap.
                mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
                '学校課程名
                e.Graphics.DrawString(SchoolKatei, mincho7, Brushes.Black, StartX + 30 * 2, y + 48 + 16 + 32 + 11, mojiCenter)
                Moji2 = TextUp(dd4.gakka)
                ' Falls back to SchoolGakka when the department text from dd4 is empty.
                If Moji2 = "" Then : Moji2 = SchoolGakka : End If
                e.Graphics.DrawString(Moji2, mincho7, Brushes.Black, StartX + 91 * 2, y + 48 + 16 + 32 + 11, mojiCenter)
            End If
        Else
            '学科名
            Moji = "学科名" '
            For j = 1 To 3
                e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, StartX + 6 * 2, y + 48 + 16 + 32 + (j - 1) * 10 + 2, mojiCenter)
            Next
            mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
            Moji2 = TextUp(dd4.gakka)
            If Moji2 = "" Then : Moji2 = SchoolGakka : End If
            e.Graphics.DrawString(Moji2, mincho7, Brushes.Black, StartX + 68 * 2, y + 48 + 16 + 32 + 11, mojiCenter)
        End If

        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 7, FontStyle.Regular)
        e.Graphics.DrawString("ふりがな", mincho7, Brushes.Black, StartX + 11 * 2, y + 3, mojiCenter)
        e.Graphics.DrawString("氏名", mincho7, Brushes.Black, StartX + 11 * 2, y + 34, mojiCenter)
        e.Graphics.DrawString("性別", mincho7, Brushes.Black, StartX + 116 * 2, y + 3, mojiCenter)

        '学校名
        Moji = "学校名" '
        For j = 1 To 3
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, StartX + 6 * 2, y + 16 + 48 + (j - 1) * 10 + 2, mojiCenter)
        Next
        '現住所
        Moji = "現住所" '
        For j = 1 To 3
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, StartX + 130 * 2, y + 14 + (j - 1) * 13, mojiCenter)
        Next

        '在学期間
        Moji = "在学期間" '
        For j = 1 To 4
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, StartX + 130 * 2, y + 16 + 48 + (j - 1) * 12 + 8, mojiCenter)
        Next

        '生徒の氏名
        If ChousaData.TokkiData.IndexOf("w") >= 0 Then
            Moji = dd4.kana
        Else
            Moji = TextUp(SeitoData.kana)
        End If

        ' Widens the reading to full-width and turns full-width spaces into ASCII spaces. It is
        ' converted to hiragana unless the 'y' switch is present.
        Moji = StrConv(TextUp(Moji), VbStrConv.Wide)
        Moji = Moji.Replace("　", " ")
        If ChousaData.TokkiData.IndexOf("y") < 0 Then
            Moji = StrConv(Moji, VbStrConv.Hiragana)
        End If

        ' Readings longer than 16 characters use 5.8pt instead of 7.6pt; both wrap centred inside
        ' a 160×40 box.
        If Moji.Length > 16 Then
            mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 5.8, FontStyle.Regular)
        Else
            mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 7.6, FontStyle.Regular)
        End If
        Dim recFuri As New RectangleF(StartX + 24 * 2, y + 3, 80 * 2, 20 * 2)
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, recFuri, mojiCenter) 'ふりがな

        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
        ' The 'z' switch passes 2 instead of 1 to NengouTrs; "生" is appended to whatever it
        ' returns.
        If ChousaData.TokkiData.IndexOf("z") >= 0 Then
            Moji = NengouTrs(dd4.Birth, 2) '修正18/10/25 1.4->2有効にする
        Else
            Moji = NengouTrs(dd4.Birth, 1)
        End If
        e.Graphics.DrawString(Moji + "生", mincho7, Brushes.Black, StartX + 66 * 2, y + 50, mojiCenter)

        '氏名の印字変更
        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 11, FontStyle.Regular)
        ' With 'w', the name box moves up 4 units, and the SeitoData name is printed in
        ' parentheses beneath it at y+40.
        Dim minchofu As Integer = 0
        If ChousaData.TokkiData.IndexOf("w") >= 0 Then
            Moji = TextUp(dd4.namae) : minchofu = 4
        Else
            Moji = TextUp(SeitoData.Seito)
        End If
        Moji = TextUp(Moji)
        ' Names longer than 20 characters drop from 11pt to 7.8pt.
        If Moji.Length > 20 Then
            mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 7.8, FontStyle.Regular)
        End If
        Dim recName As New RectangleF(StartX + 18 * 2, y + 14 * 2 - minchofu, 94 * 2, 20 * 2)
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, recName, mojiCenter) '氏名
        If ChousaData.TokkiData.IndexOf("w") >= 0 Then
            Moji = TextUp(SeitoData.Seito)
            mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 7.5, FontStyle.Regular)
            e.Graphics.DrawString("(" + Moji + ")", mincho7, Brushes.Black, StartX + 66 * 2, y + 40, mojiCenter)
        End If

        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
        e.Graphics.DrawString(GetSex(SeitoData.sex, 1), mincho7, Brushes.Black, StartX + 116 * 2, y + 34, mojiCenter)

        '学校名
        If Len(SchoolName) > 15 Then mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
        e.Graphics.DrawString(SchoolName, mincho7, Brushes.Black, StartX + 69 * 2, y + 48 + 16 + 10, mojiCenter)

        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
        '現住所
        Moji = TextUp(SeitoData.Address)
        ' SchoolKobe is prefixed to the address unless kitei is 999 or SchoolKobe is blank.
        If (SeitoData.kitei <> 999) And Trim(SchoolKobe) <> "" Then Moji = SchoolKobe & Moji
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, StartX + 140 * 2, y + 10)
        e.Graphics.DrawString(TextUp(SeitoData.Address2), mincho7, Brushes.Black, StartX + 140 * 2, y + 10 + 32)

        '入学年月日
        Moji = TextUp(SeitoData.IntoDate)
        ' InStr is 1-based and Left keeps k characters, so the text is cut just after the first
        ' "月", dropping the day part. If "月" is absent, k is 0 and the whole text is kept.
        k = InStr(Moji, "月")
        If k > 0 Then Moji = Strings.Left(Moji, k)
        ' With the 'u' or 's' switch, ChousaData.dumy is inserted between the trimmed date and the
        ' Into text.
        If InStr(ChousaData.TokkiData, "u") > 0 Or InStr(ChousaData.TokkiData, "s") > 0 Then
            Moji2 = Moji + TextUp(ChousaData.dumy) + TextUp(SeitoData.Into)
        Else
            Moji2 = Moji + TextUp(SeitoData.Into)
        End If
        e.Graphics.DrawString(Moji2, mincho7, Brushes.Black, StartX + 140 * 2, y + 48 + 16 + 10)
        '卒業年月日
        Moji = TextUp(SeitoData.GradDate)
        k = InStr(Moji, "月")
        If k > 0 Then Moji = Strings.Left(Moji, k)
        e.Graphics.DrawString(Moji + TextUp(SeitoData.GradType), mincho7, Brushes.Black, StartX + 140 * 2, y + 48 + 16 + 32 + 11)

        '学習の記録=============================================================================================
        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 11, FontStyle.Regular)
        ' x is reused from here on as a vertical position: the learning-record block starts 142
        ' below the student box top, which is the box's 132 height plus a 10 gap.
        x = y + 142 '学習の記録
        '学習の記録の枠線
        e.Graphics.DrawRectangle(pn, StartX, x, 248 * 2, 68)
        e.Graphics.DrawString("学　習　の　記　録", mincho7, Brushes.Black, StartX + 124 * 2, x + 6, mojiCenter)

        '年・教科
        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)
        e.Graphics.DrawLine(pn, StartX, x + 28, StartX + 248 * 2, x + 28) '横線
        e.Graphics.DrawLine(pn, StartX, x + 28 + 20, StartX + 248 * 2, x + 28 + 20) '横線
        e.Graphics.DrawLine(pn, StartX + 76 * 2, x + 28, StartX + 76 * 2, x + 28 + 520)
        e.Graphics.DrawLine(pn, StartX + 124 * 2, x + 28, StartX + 124 * 2, x + 28 + 520)
        e.Graphics.DrawLine(pn, StartX + 92 * 2, x + 48, StartX + 92 * 2, x + 28 + 520)
        e.Graphics.DrawLine(pn, StartX + 108 * 2, x + 48, StartX + 108 * 2, x + 28 + 520)

        e.Graphics.DrawLine(pn, StartX + 8 * 2, x + 68, StartX + 8 * 2, x + 28 + 520)
        e.Graphics.DrawLine(pn, StartX + 8 * 2 + 30, x + 48, StartX + 8 * 2 + 30, x + 28 + 520)
        e.Graphics.DrawLine(pn, StartX, x + 68, StartX, x + 28 + 520)
        e.Graphics.DrawLine(pn, StartX, x + 28 + 520, StartX + 30 + 8 * 2, x + 28 + 520) '教科部の左下

        e.Graphics.DrawLine(pn, StartX + 200 * 2, x + 28, StartX + 200 * 2, x + 448)
        e.Graphics.DrawLine(pn, StartX + 248 * 2, x + 28, StartX + 248 * 2, x + 448)
        e.Graphics.DrawLine(pn, StartX + 216 * 2, x + 48, StartX + 216 * 2, x + 448)
        e.Graphics.DrawLine(pn, StartX + 232 * 2, x + 48, StartX + 232 * 2, x + 448)
        e.Graphics.DrawLine(pn, StartX + 248 + 8 * 2, x + 68, StartX + 248 + 8 * 2, x + 448)
        e.Graphics.DrawLine(pn, StartX + 248 + 8 * 2 + 30, x + 48, StartX + 248 + 8 * 2 + 30, x + 448)
        e.Graphics.DrawLine(pn, StartX + 248, x + 448, StartX + 8 * 2 + 30 + 248, x + 448)

        Dim tukiMoji As String
        For j = 1 To 3
            tukiMoji = StrConv(Trim(Str(j)), VbStrConv.Wide) + "年"
            ' Each year column is 32 wide, so +16 centres the label. For example, j = 2 gives
            ' StartX+152+32+16 = StartX+200, the middle of the 184..216 column.
            e.Graphics.DrawString(tukiMoji, mincho7, Brushes.Black, StartX + 76 * 2 + (j - 1) * 32 + 16, x + 48 + 4, mojiCenter) '年の文字
            e.Graphics.DrawString(tukiMoji, mincho7, Brushes.Black, StartX + 200 * 2 + (j - 1) * 32 + 16, x + 48 + 4, mojiCenter) '右側の年
            e.Graphics.DrawString(tukiMoji, mincho7, Brushes.Black, StartX + 200 * 2 + (j - 1) * 32 + 16, x + 488 + 4, mojiCenter) '修得単位の年
        Next
        For j = 1 To 2
            ' j = 1 and 2 draw the same headers for the left and right halves, offset by 248.
            e.Graphics.DrawString("教科・科目", mincho7, Brushes.Black, StartX + (j - 1) * 248 + 76, x + 28 + 4, mojiCenter) '教科・科目の文字
            e.Graphics.DrawString("評　　定", mincho7, Brushes.Black, StartX + 76 * 2 + (j - 1) * 248 + 48, x + 28 + 4, mojiCenter) '評定
            e.Graphics.DrawString("教　科", mincho7, Brushes.Black, StartX + (j - 1) * 248 + 23, x + 48 + 4, mojiCenter) '教科
            e.Graphics.DrawString("科　目", mincho7, Brushes.Black, StartX + 44 * 2 + (j - 1) * 248, x + 48 + 4, mojiCenter) '科目
        Next

        ' Rows are 20 high, matching DanMax below. The left half gets 24 ruled rows down to x+548
        ' and the right half 19 rows down to x+448, which is why the subject list wraps after 24
        ' rows.
        For j = 1 To 24
            e.Graphics.DrawLine(pn, StartX + 8 * 2 + 30, x + 20 * j + 68, StartX + 248, x + 20 * j + 68)
        Next
        For j = 1 To 19
            e.Graphics.DrawLine(pn, StartX + 248 + 8 * 2 + 30, x + 20 * j + 68, StartX + 248 * 2, x + 20 * j + 68)
        Next
        e.Graphics.DrawRectangle(pn, StartX + 8 * 2 + 248, x + 468, 117 * 2, 20 * 4) '修得単位

        e.Graphics.DrawLine(pn, StartX + 200 * 2, x + 468, StartX + 200 * 2, x + 548) '縦線修得
        e.Graphics.DrawLine(pn, StartX + 216 * 2, x + 488, StartX + 216 * 2, x + 548) '縦線修得
        e.Graphics.DrawLine(pn, StartX + 232 * 2, x + 488, StartX + 232 * 2, x + 548) '縦線修得

        e.Graphics.DrawLine(pn, StartX + 200 * 2, x + 488, StartX + 248 * 2, x + 488) '横線
        e.Graphics.DrawLine(pn, StartX + 132 * 2, x + 508, StartX + 248 * 2, x + 508) '横線
        e.Graphics.DrawLine(pn, StartX + 132 * 2, x + 528, StartX + 248 * 2, x + 528) '横線

        e.Graphics.DrawString("修得単位数", mincho7, Brushes.Black, StartX + 200 * 2 + 48, x + 468 + 4, mojiCenter) '単位欄名
        e.Graphics.DrawString("総合的な学習の時間", mincho7, Brushes.Black, StartX + 132 * 2 + 68, x + 508 + 4, mojiCenter) '

        e.Graphics.DrawString("留　　　学", mincho7, Brushes.Black, StartX + 132 * 2 + 68, x + 528 + 4, mojiCenter) '

        '成績関係
        Dim GakkaKeisen As Integer
        Dim CurrentKagak, CurrentKagakNo As Integer
        Dim TanniH As Integer
        Dim DanMax As Integer
        Dim KagakData(20) As Integer
        Dim DanData(100) As Integer '条件付きの目標科目表示
        Dim y1, y2 As Single

        GakkaKeisen = 0 '学科で条件判定に使用
        CurrentKagak = 1 '基準科目
        TanniH = 0 '左右の列
        '成績計算取得
        For i = 1 To Grid1.Rows.Count
            '表示科目数
            '科目数の計算
            CurrentKagakNo = ikInt(Grid1.Item(0, i - 1).Value)
            DanData(i) = CurrentKagakNo
            KagakData(CurrentKagakNo) += 1
            If SenmonKyouka(CurrentKagakNo) = 1 Then DanData(0) = 1 '学科共通判定
        Next

        '成績部
        RowsMaxLine = 4
        DanMax = 20 '1行の高さ
        ' Moves x from the top of the header to the top of the first data row.
        x += 68

        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 6.5, FontStyle.Regular)
        Moji = "各学科に共通する各教科・科目"
        ' Writes the heading vertically in the 16-wide leftmost strip, one character every 14
        ' units.
        For j = 1 To Len(Moji)
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, StartX + 248 * TanniH + 8, x - 20 + DanMax + (j - 1) * 14 + RowsMaxLine, mojiCenter)
        Next
        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)

        ' Kagak = 0 prints the rows whose group has SenmonKyouka = 0, then Kagak = 1 prints those
        ' with 1. Common subjects therefore always precede specialised ones, while grid order is
        ' kept within each pass.
        For Kagak As Integer = 0 To 1 '案内線の印字用
            For i = 1 To Grid1.Rows.Count 'CurrentKagakNo順に
                CurrentKagakNo = DanData(i)
                ' Rows whose group number is 0 are skipped in both passes.
                If CurrentKagakNo > 0 And SenmonKyouka(CurrentKagakNo) = Kagak Then
                    GakkaKeisen += 1
                    '1ページに24科目を目指す
                    If GakkaKeisen > 24 Then
                        TanniH = 1
                        GakkaKeisen = 1
                    End If

                    y2 = x + (GakkaKeisen - 1) * DanMax

                    '案内線の表示
                    If CurrentKagakNo <> CurrentKagak Then
                        e.Graphics.DrawLine(pn, TanniH * 248 + StartX + 8 * 2, y2, TanniH * 248 + StartX + 8 * 2 + 30, y2)
                    End If
                    CurrentKagak = CurrentKagakNo

                    ' Columns 1 onward are read; column 0 is the group number. Only columns 1, 2,
                    ' 3, 5 and 7 are drawn, and the others fall through the Select.
                    Dim icnt As Integer = Grid1.Columns.Count - 1
                    For j = 1 To icnt
                        Moji = Grid1.Item(j, i - 1).Value
                        Select Case j
                            Case 1
                                ' In the specialised pass, "専門" is stripped from the group label
                                ' before its length picks the layout.
                                If InStr(Moji, "専門") > 0 And Kagak = 1 Then Moji = Moji.Replace("専門", "")
                                ' Label length picks the font: 2 characters at 8pt centred, 3 at
                                ' 6.8pt, 4 at 6.5pt wrapped in a 28×40 box, and more than 4 at
                                ' 4.5pt in a 29×40 box. An empty or one-character label matches no
                                ' case and is not drawn.
                                Select Case Len(Moji)
                                    Case 2
                                        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)
                                        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, TanniH * 248 + StartX + 8 * 2 + 15, y2 + RowsMaxLine, mojiCenter)

                                    Case 3
                                        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 6.8, FontStyle.Regular)
                                        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, TanniH * 248 + StartX + 8 * 2 + 15, y2 + RowsMaxLine, mojiCenter)

                                    Case 4
                                        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 6.5, FontStyle.Regular)
                                        J7_Rec = New RectangleF(TanniH * 248 + StartX + 8 * 2 + 4, y2 + 1, 14 * 2, 20 * 2)
                                        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, J7_Rec, mojiStyle)
                                    Case Is > 4
                                        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 4.5, FontStyle.Regular)
                                        J7_Rec = New RectangleF(TanniH * 248 + StartX + 8 * 2 + 2, y2 + 1, 29, 40)
                                        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, J7_Rec, mojiStyle)
                                End Select
                                mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)

                            Case 2
                                mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)
                                ' The subject name size steps down by LenB thresholds: up to 17 at
                                ' 8pt, 18–20 at 7pt, 21–22 at 6.4pt, 23–24 at 5.8pt. At 25 or more
                                ' it wraps at 6.4pt inside a 112×20 box.
                                Select Case LenB(Moji)
                                    Case Is <= 17
                                        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, TanniH * 248 + StartX + 23 * 2 + RowsMaxLine, y2 + RowsMaxLine)
                                    Case 18, 19, 20
                                        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 7, FontStyle.Regular)
                                        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, TanniH * 248 + StartX + 23 * 2 + RowsMaxLine, y2 + RowsMaxLine)
                                    Case 21, 22
                                        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 6.4, FontStyle.Regular)
                                        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, TanniH * 248 + StartX + 23 * 2 + RowsMaxLine, y2 + RowsMaxLine)

                                    Case 23, 24
                                        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 5.8, FontStyle.Regular)
                                        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, TanniH * 248 + StartX + 23 * 2 + RowsMaxLine, y2 + RowsMaxLine)
                                    Case Is >= 25
                                        Dim Kakaf As New RectangleF(TanniH * 248 + StartX + 23 * 2 + RowsMaxLine, y2 + 1, 56 * 2, 10 * 2)
                                        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 6.4, FontStyle.Regular)
                                        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, Kakaf)
                                End Select
                                mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)

                            Case 3, 5, 7 '評定
                                If Moji = "認定" Then
                                    mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)
                                    ' Hyouka turns grid columns 3, 5 and 7 into year slots 0, 1
                                    ' and 2: (3−1)/2−1 = 0 and (7−1)/2−1 = 2. The value is centred
                                    ' at 152 + 32·Hyouka + 16, the middle of that year's column.
                                    Hyouka = (j - 1) / 2 - 1
                                    e.Graphics.DrawString(Moji, mincho7, Brushes.Black, TanniH * 248 + StartX + 76 * 2 + Hyouka * 16 * 2 + 16, y2 + RowsMaxLine, mojiCenter)
                                Else
                                    Hyouka = (j - 1) / 2 - 1
                                    e.Graphics.DrawString(Moji, mincho7, Brushes.Black, TanniH * 248 + StartX + 76 * 2 + Hyouka * 16 * 2 + 16, y2 + RowsMaxLine, mojiCenter)
                                End If
                                mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)
                        End Select
                    Next

                End If
            Next

            '主として専門学科において開設される各教科・科目
            If Kagak = 0 And DanData(0) = 1 And TanniH = 0 And GakkaKeisen <= 24 Then
                e.Graphics.DrawLine(pn, TanniH * 248 + StartX + 8 * 2, y2 + DanMax, TanniH * 248 + StartX + 30 + 8 * 2, y2 + DanMax) : GakkaKeisen = 0 : TanniH = 1
                y2 = x + (GakkaKeisen - 1) * DanMax '
            End If

            ' Before the specialised rows, draws separators across the full label strip and writes
            ' the section heading vertically; the shorter second text is the one printed.
            If Kagak = 0 And DanData(0) = 1 Then
                mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 6.5, FontStyle.Regular)
                e.Graphics.DrawLine(pn, TanniH * 248 + StartX + 8 * 2, y2 + DanMax, TanniH * 248 + StartX + 30 + 8 * 2, y2 + DanMax)
                e.Graphics.DrawLine(pn, TanniH * 248 + StartX, y2 + DanMax, TanniH * 248 + StartX + 30 + 8 * 2, y2 + DanMax)
                Moji = "主として専門学科において開設される各教科・科目"
                Moji = "主に専門学科で開設される各教科・科目"
                For j = 1 To Len(Moji)
                    e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, StartX + 248 * TanniH + 8, y2 + DanMax + (j - 1) * 14 + RowsMaxLine, mojiCenter)
                Next
                mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 8, FontStyle.Regular)

            End If
            ' Closes the last row of each pass with a separator line in the group column.
            e.Graphics.DrawLine(pn, TanniH * 248 + StartX + 8 * 2, y2 + DanMax, TanniH * 248 + StartX + 30 + 8 * 2, y2 + DanMax)
        Next

        '取得単位数
        For i = 0 To 2
            If SeitoData.total(i) > 0 Then
                e.Graphics.DrawString(SeitoData.total(i), mincho7, Brushes.Black, StartX + 200 * 2 + 32 * i + 8 * 2, x + 440 + 4, mojiCenter)
            Else
                e.Graphics.DrawLine(pn, StartX + 200 * 2 + 32 * i, x + 460, StartX + 200 * 2 + 32 * i + 16 * 2, x + 440)
            End If
        Next
        '留学単位数
        For i = 0 To 2
            If SeitoData.ryuu(i) > 0 Then
                e.Graphics.DrawString(SeitoData.ryuu(i), mincho7, Brushes.Black, StartX + 200 * 2 + 32 * i + 8 * 2, x + 460 + 4, mojiCenter)
            Else
                e.Graphics.DrawLine(pn, StartX + 200 * 2 + 32 * i, x + 480, StartX + 200 * 2 + 32 * i + 16 * 2, x + 460)
            End If
        Next

        dy += 8 * 2

        '所見欄=============================================================================================
        '所見欄
        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 7, FontStyle.Regular)
        ' When TextBox4 contains that phrase, a right-aligned caption is printed just above the
        ' right column.
        If InStr(TextBox4.Text, "全国高等学校統一用紙") > 0 Then
            Moji = "（応募書類　その２）"
            e.Graphics.DrawString(Moji, mincho7, Brushes.Black, tableX + 31 * 16, dy - 8 - 12, mojiRight)
        End If

        ' The activity box is 260×132 with a 24-wide label strip; the attendance box starts at
        ' tableX+276 and is 220 wide.
        e.Graphics.DrawRectangle(pn, tableX, dy, 130 * 2, 66 * 2) '表枠
        e.Graphics.DrawLine(pn, tableX + 24, dy, tableX + 24, dy + 132) ''中縦線
        Moji = "特別活動の記録"
        For j = 1 To 7
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, tableX + 12, dy + (j - 1) * 12 + 8 * 2 + 4, mojiCenter)
        Next

        e.Graphics.DrawRectangle(pn, tableX + 276, dy, 110 * 2, 66 * 2) '表枠
        e.Graphics.DrawLine(pn, tableX + 276 + 8 * 2, dy, tableX + 276 + 8 * 2, dy + 132) ' 中線

        Moji = "出　席　状　況"
        For j = 1 To 7
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, tableX + 276 + 8, dy + (j - 1) * 12 + 8 * 2 + 4, mojiCenter)
        Next

        '出席欄 ===============================================================================================
        e.Graphics.DrawLine(pn, tableX + 276 + 8 * 2, dy + 48, tableX + 276 + 110 * 2, dy + 48) '
        e.Graphics.DrawLine(pn, tableX + 276 + 96, dy + 16 * 1, tableX + 276 + 110 * 2, dy + 16 * 1) ' 出席欄上の年の下線
        e.Graphics.DrawLine(pn, tableX + 276 + 96, dy, tableX + 276 + 96, dy + 132) ' 欠席欄１年生縦線
        ' Three year columns, each 41 wide, start at tableX+372. The label centre 41j−21 gives,
        ' for j = 1, 96+20, the middle of 96..137.
        For j = 1 To 2
            e.Graphics.DrawLine(pn, tableX + 276 + 96 + j * 41, dy, tableX + 276 + 96 + j * 41, dy + 48) ' 年の縦線 上段
        Next
        For j = 1 To 3
            e.Graphics.DrawString(j & "年", mincho7, Brushes.Black, tableX + 276 + 96 + 41 * j - 21, dy + 3, mojiCenter)
        Next
        e.Graphics.DrawString("欠 席 日 数", mincho7, Brushes.Black, tableX + 276 + 8 * 2 + 40, dy + 20, mojiCenter)
        e.Graphics.DrawString("欠  席  の", mincho7, Brushes.Black, tableX + 276 + 8 * 2 + 40, dy + 48 + 28, mojiCenter)
        e.Graphics.DrawString("主 な 理 由", mincho7, Brushes.Black, tableX + 276 + 8 * 2 + 40, dy + 48 + 28 + 8 + 6, mojiCenter)

        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
        ' If the label text from the Card form is non-empty, it gets a header line. Helth.toku
        ' follows after a line break, so when the label is empty the box text starts with a blank
        ' line.
        Moji2 = My.Forms.Card.LabelToku.Text
        If Moji2 <> "" Then Moji2 = "<学級役員>" & vbCrLf & Moji2
        Moji = Moji2 & vbCrLf & RTrim(Helth.toku)
        J7_Rec = New RectangleF(tableX + 24 + RowsMaxLine, dy + RowsMaxLine, 118 * 2 - RowsMaxLine, 66 * 2 - RowsMaxLine)
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, J7_Rec, mojiStyle)

        '欠席日数の記入============================================================================
        For j = 1 To 3
            ' The absence counts for years 1..3 come from Card.Grid3, columns 1..3 of row index 4.
            e.Graphics.DrawString(My.Forms.Card.Grid3(j, 4).Value, mincho7, Brushes.Black, tableX + 276 + 96 + 41 * j - 21, dy + 26, mojiCenter)
        Next

        '年度を個別列挙=====================================================================================
        '欠席の主な理由の記載
        Dim Tokki(2) As String

        ' With CheckBox8 ticked, every non-empty reason is listed. Otherwise a year is listed only
        ' if its absence count is above 0. For example, with reasons for years 1 and 3, year 3's
        ' count at 0, and the box unticked, only year 1's line is printed.
        For j = 0 To 2
            Moji = TextUp(dd4.Bikou_AB(j))
            k = ikInt(My.Forms.Card.Grid3(j + 1, 4).Value)
            If Moji <> "" Then
                If CheckBox8.Checked = LineKeisen Then
                    Tokki(j) = j + 1 & "年 " & Moji & vbCrLf
                ElseIf k > 0 Then
                    Tokki(j) = j + 1 & "年 " & Moji & vbCrLf  '年度の完全列挙による印字 5.13
                End If
            End If
        Next
        Moji = ""
        For j = 0 To 2
            Moji += Tokki(j)
        Next
        ' When no reason line was built, the reason cell gets a diagonal strike instead of text.
        If Moji = "" Then
            e.Graphics.DrawLine(pn, tableX + 186 * 2, dy + 66 * 2, tableX + 248 * 2, dy + 48) ' 欠席理由欄の斜線
        Else
            Dim TokkiKomoku As New RectangleF(tableX + 186 * 2 + RowsMaxLine, dy + 48 + RowsMaxLine, 123 - RowsMaxLine, 42 * 2 - RowsMaxLine)
            e.Graphics.DrawString(Moji, mincho7, Brushes.Black, TokkiKomoku, mojiStyle)
        End If

        '身体状況===============================================================
        y1 = dy + 132 + 10
        e.Graphics.DrawRectangle(pn, tableX, y1, 248 * 2, 46 * 2) '身体状況二段ぶん
        e.Graphics.DrawLine(pn, tableX, y1 + 24, tableX + 248 * 2, y1 + 24)
        e.Graphics.DrawLine(pn, tableX + 20 * 2, y1 + 24, tableX + 20 * 2, y1 + 24 + 34 * 2) ' 中線

        ' Three pairs of verticals at 88-unit spacing, from 120/136 to 296/312, mark off the
        ' narrow label strips of the vision, hearing and notes groups.
        For j = 1 To 3
            e.Graphics.DrawLine(pn, tableX + 44 * 2 * (j - 1) + 60 * 2, y1 + 24, tableX + 44 * 2 * (j - 1) + 60 * 2, y1 + 24 + 34 * 2) ' 中線
            e.Graphics.DrawLine(pn, tableX + 44 * 2 * (j - 1) + 68 * 2, y1 + 24, tableX + 44 * 2 * (j - 1) + 68 * 2, y1 + 24 + 34 * 2) ' 中線
        Next
        e.Graphics.DrawLine(pn, tableX, y1 + 24 + 34, tableX + 60 * 2, y1 + 24 + 34)
        e.Graphics.DrawLine(pn, tableX + 68 * 2, y1 + 24 + 34, tableX + 104 * 2, y1 + 24 + 34)
        e.Graphics.DrawLine(pn, tableX + 112 * 2, y1 + 24 + 34, tableX + 148 * 2, y1 + 24 + 34)

        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 7, FontStyle.Regular)
        e.Graphics.DrawString("身　長", mincho7, Brushes.Black, tableX + 20, y1 + 24 + 12, mojiCenter)
        e.Graphics.DrawString("体　重", mincho7, Brushes.Black, tableX + 20, y1 + 24 + 12 + 34, mojiCenter)
        Moji = "視　力"
        For j = 1 To 3
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, tableX + 120 + 8, y1 + 24 + (j) * 16, mojiCenter)
        Next
        e.Graphics.DrawString("右", mincho7, Brushes.Black, tableX + 136 + 2, y1 + 24 + 12)
        e.Graphics.DrawString("左", mincho7, Brushes.Black, tableX + 136 + 2, y1 + 24 + 34 + 12)

        Moji = "聴　力"
        For j = 1 To 3
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, tableX + 208 + 8, y1 + 24 + (j) * 16, mojiCenter)
        Next
        e.Graphics.DrawString("右", mincho7, Brushes.Black, tableX + 224 + 2, y1 + 24 + 12)
        e.Graphics.DrawString("左", mincho7, Brushes.Black, tableX + 224 + 2, y1 + 24 + 34 + 12)
        pn.DashStyle = Drawing2D.DashStyle.Dot
        e.Graphics.DrawLine(pn, tableX + 76 * 2, y1 + 24, tableX + 76 * 2, y1 + 24 + 34 * 2) ' 中線
        e.Graphics.DrawLine(pn, tableX + 120 * 2, y1 + 24, tableX + 120 * 2, y1 + 24 + 34 * 2) ' 中線
        pn.DashStyle = Drawing2D.DashStyle.Solid

        Moji = "備　考"
        For j = 1 To 3
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, tableX + 296 + 8, y1 + 24 + (j) * 16, mojiCenter)
        Next

        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 6.5, FontStyle.Regular)
        Moji = "(視力欄にＡ～Ｄが記載されている場合、Ａ：1.0以上、Ｂ：0.7以上、Ｃ：0.7未満0.3以上、Ｄ：0.3未満を表す)"
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, tableX + 248, y1 + 96, mojiCenter)

        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 11, FontStyle.Regular)
        '20220105現状況を身体状況に変更
        '20220203変更
        '身体状況文字
        e.Graphics.DrawString("身　　体　　状　　況", mincho7, Brushes.Black, tableX + 74 * 2, y1 + 4, mojiCenter)
        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
        '身体文字列
        Moji = TextUp(Helth.kensa)
        ' A blank inspection date is replaced by full-width spaces and a period, so the label
        ' still leaves room after it.
        If Moji = "" Then Moji = "　　　　　　　　."
        e.Graphics.DrawString("検査日:" + Moji, mincho7, Brushes.Black, tableX + 245 * 2, y1 + 6, mojiRight)
        e.Graphics.DrawString(TextUp(Helth.pHeight) & " cm", mincho7, Brushes.Black, tableX + 60 * 2, y1 + 24 + 10, mojiRight)
        e.Graphics.DrawString(TextUp(Helth.pWeight) & " kg", mincho7, Brushes.Black, tableX + 60 * 2, y1 + 24 + 34 + 10, mojiRight)

        ' The vision values are widened to full-width, then full-width parentheses are turned back
        ' to ASCII ones.
        Moji = StrConv(TextUp(Helth.EyeRight), VbStrConv.Wide)
        Moji = Moji.Replace("）", ")") : Moji = Moji.Replace("（", "(")
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, tableX + 90 * 2, y1 + 24 + 10, mojiCenter)
        Moji = StrConv(TextUp(Helth.EyeLeft), VbStrConv.Wide)
        Moji = Moji.Replace("）", ")") : Moji = Moji.Replace("（", "(")
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, tableX + 90 * 2, y1 + 24 + 34 + 10, mojiCenter)
        Dim MaruZure As Integer = 44
        ' Hearing: blank text with a numeric value of 1 or less draws a strike; a numeric value
        ' above 1 draws "○"; otherwise the text is printed. So non-empty text with a numeric value
        ' of 1 or less prints the text.
        If TextUp(Helth.HearingRight) = "" And Helth.HearingRight0 <= 1 Then
            e.Graphics.DrawLine(pn, tableX + 120 * 2, y1 + 24 + 34, tableX + 148 * 2, y1 + 24) '1以下の右聴力
        ElseIf (Helth.HearingRight0 > 1) Then
            e.Graphics.DrawString("○", mincho7, Brushes.Black, tableX + 112 * 2 + MaruZure, y1 + 24 + 10, mojiCenter)  '1以上の右聴力
        Else
            e.Graphics.DrawString(TextUp(Helth.HearingRight), mincho7, Brushes.Black, tableX + 112 * 2 + MaruZure, y1 + 24 + 10, mojiCenter)
        End If
        If TextUp(Helth.HearingLeft) = "" And Helth.HearingLeft0 <= 1 Then
            e.Graphics.DrawLine(pn, tableX + 120 * 2, y1 + 24 + 34 * 2, tableX + 148 * 2, y1 + 24 + 34)

        ElseIf (Helth.HearingLeft0 > 1) Then
            e.Graphics.DrawString("○", mincho7, Brushes.Black, tableX + 112 * 2 + MaruZure, y1 + 24 + 34 + 10, mojiCenter)  '1以上の左聴力
        Else
            e.Graphics.DrawString(TextUp(Helth.HearingLeft), mincho7, Brushes.Black, tableX + 112 * 2 + MaruZure, y1 + 24 + 34 + 10, mojiCenter)

        End If
        ' Blank notes print "特記事項なし" centred; otherwise the notes wrap inside the notes cell.
        Moji = TextUp(Helth.Bikou)
        If Moji = "" Then
            e.Graphics.DrawString("特記事項なし", mincho7, Brushes.Black, tableX + 201 * 2, y1 + 24 + 34 - 10, mojiCenter)
        Else
            Dim BikouArea As New RectangleF(tableX + 156 * 2 + RowsMaxLine, y1 + 24 + RowsMaxLine, 90 * 2, 34 * 2 - RowsMaxLine)
            e.Graphics.DrawString(Moji, mincho7, Brushes.Black, BikouArea, mojiStyle)
        End If

        ' The personal-statement block starts 20 below the 92-tall physical table and is 224 tall.
        y2 = y1 + 46 * 2 + 20 '本人の長所他
        e.Graphics.DrawRectangle(pn, tableX, y2, 248 * 2, 112 * 2)
        e.Graphics.DrawLine(pn, tableX + 24, y2, tableX + 24, y2 + 224)
        Moji = "本人の長所・推薦事由等"  '18/02/01 推薦事由を追加
        For j = 1 To 11
            e.Graphics.DrawString(Mid(Moji, j, 1), mincho7, Brushes.Black, tableX + 12, y2 + 16 * j, mojiCenter)
        Next
        '本人の特記事由
        Moji = txtFileOpen(SeitoDrv & SeitoData.ID & "就職.txt")
        Dim SyoshoArea As New RectangleF(tableX + 30 + RowsMaxLine, y2 + RowsMaxLine, 233 * 2 - 2 * RowsMaxLine, 112 * 2 - 2 * RowsMaxLine)
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, SyoshoArea, mojiStyle)

        '記載者の部分
        y1 = y2 + 112 * 2 + 8 * 2
        e.Graphics.DrawRectangle(pn, tableX, y1, 248 * 2, 24 * 2)
        e.Graphics.DrawLine(pn, tableX + 38 * 2, y1, tableX + 38 * 2, y1 + 24 * 2)
        e.Graphics.DrawString("記　載　者", mincho7, Brushes.Black, tableX + 19 * 2, y1 + 8 * 2, mojiCenter)
        e.Graphics.DrawString("印", mincho7, Brushes.Black, tableX + 248 * 2 - 19 * 2, y1 + 9 * 2, mojiCenter)
        pn.DashStyle = Drawing2D.DashStyle.Dash
        e.Graphics.DrawEllipse(pn, tableX + 248 * 2 - 19 * 2 - 6 * 2, y1 + 6 * 2, 16 * 2 - 4 * 2, 16 * 2 - 4 * 2)

        pn.DashStyle = Drawing2D.DashStyle.Solid
        '記載者名
        e.Graphics.DrawString(ComboBox1.Text & "　" & TextBox2.Text, mincho7, Brushes.Black, tableX + 135 * 2, y1 + 8 * 2, mojiCenter)
        ' postCenter sets the indent of the certification lines; AddrZure adds 8 extra units below
        ' the first two lines.
        postCenter = 20
        AddrZure = 8

        '文言部分
        y2 = y1 + 24 * 2 + 8 * 2
        ' The certification box is 120 tall, with its lines renpitch = 18 apart.
        renpitch = 18
        e.Graphics.DrawRectangle(pn, tableX, y2, 248 * 2, 15 * 8)
        Moji = "上記の記載事項に誤りのないことを証明します。"
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, tableX + postCenter, y2 + RowsMaxLine)
        '校長作成の部分印字
        e.Graphics.DrawString(ToolBarText.Text, mincho7, Brushes.Black, tableX + postCenter * 2, y2 + renpitch + RowsMaxLine)
        e.Graphics.DrawString("（所 在 地）〒" & SchoolYuubin & SchoolAdd, mincho7, Brushes.Black, tableX + 2 * postCenter, y2 + 2 * renpitch + AddrZure + RowsMaxLine)
        e.Graphics.DrawString("（学 校 名）" & SchoolName, mincho7, Brushes.Black, tableX + 2 * postCenter, y2 + 3 * renpitch + AddrZure + RowsMaxLine)
        j = 0
        ' j is reused as a vertical shift: 0 when the phone line is printed, 12 when it is not,
        ' which moves the principal line and the seal square up to close the gap.
        If CheckTell.Checked Then
            e.Graphics.DrawString("（電話番号）" & SchoolTell, mincho7, Brushes.Black, tableX + 2 * postCenter, y2 + 4 * renpitch + AddrZure + RowsMaxLine)
        Else
            j = 12
        End If

        Moji = ""
        ' The principal's name is printed only when CheckBox3 is ticked; otherwise the label
        ' stands alone.
        If CheckBox3.Checked Then Moji = SchoolMaster '校長を印字
        e.Graphics.DrawString("（校 長 名）" & Moji, mincho7, Brushes.Black, tableX + 2 * postCenter, y2 + 5 * renpitch + AddrZure + RowsMaxLine - j)

        e.Graphics.DrawString("印", mincho7, Brushes.Black, tableX + 248 * 2 - 19 * 2, y2 + 5 * renpitch + RowsMaxLine - j, mojiCenter)
        pn.DashStyle = Drawing2D.DashStyle.Dash
        ' The dashed seal square sits at y2+84−j, level with the principal line and the "印" mark.
        e.Graphics.DrawRectangle(pn, tableX + 248 * 2 - 19 * 2 - 7 * 2 - 1, y2 + 4 * 18 + 12 + 0 - j, 15 * 2, 15 * 2)
        pn.DashStyle = Drawing2D.DashStyle.Solid

        '12/05文章の変更
        mincho7.Dispose() : mincho7 = New Font("ＭＳ 明朝", 7, FontStyle.Regular)
        ' The TextBox4 text is printed right-aligned just below the certification box.
        Moji = TextBox4.Text
        e.Graphics.DrawString(Moji, mincho7, Brushes.Black, tableX + 496, y2 + 120 + 2, mojiRight)

        ' Disposes every GDI+ object created in this call; mincho7 holds only the last font
        ' created, since earlier ones were disposed at each swap.
        mincho7.Dispose() : font7.Dispose()
        pn.Dispose() : psn.Dispose()
        mojiStyle.Dispose() : mojiCenter.Dispose() : mojiRight.Dispose()

    End Sub

End Class
