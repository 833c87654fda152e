''' <summary>Ini files, the settings the program starts with, and the era dates.</summary>
Public Class SettingsTests

    <Fact>
    Public Sub PropertiesDialogSavesWhatTheNextStartShows()
        ' Each test gets its own folder, and IKDrv and iniFile are set before IniLoad so that the
        ' load and the later save both use the ini in that folder.
        IKDrv = DataTests.NewFolder()
        iniFile = IKDrv & "norrerex.ini"
        IniLoad()
        Dim d As New Dialog
        d.Show()
        d.txtGaku1.Text = "一年生"
        d.OK_Button.PerformClick()
        ' Blanking the value before the second IniLoad means the assertion can only pass if the
        ' value came back from the file that the dialog's OK wrote.
        GakuStr(1) = ""
        IniLoad()
        Assert.Equal("一年生", GakuStr(1))
    End Sub

    <Fact>
    Public Sub IniKeysRoundTripAndFallBackToTheirDefault()
        Dim f = DataTests.NewFolder() & "a.ini"
        IniFileWrite("学校", "学校名", "県立　第一高校", f)
        ' A number is written here, but it is read back as the string "30", just as a missing key
        ' returns its default 7 as "7".
        IniFileWrite("学校", "欠時処理％", 30, f)
        Assert.Equal("県立　第一高校", IniFileRead("学校", "学校名", "", f))
        Assert.Equal("30", IniFileRead("学校", "欠時処理％", 0, f))
        Assert.Equal("7", IniFileRead("学校", "ない", 7, f))
        ' Writing Nothing removes the value, so the next read falls back to the default given.
        IniFileWrite("学校", "学校名", Nothing, f)
        Assert.Equal("x", IniFileRead("学校", "学校名", "x", f))
    End Sub

    <Fact>
    Public Sub EraDatesChangeOnTheFirstDayOfTheNewEra()
        ' The boundary days are checked on both sides of an era change, and an unset date gives an
        ' empty string.
        Assert.Equal("平成31年4月30日", NengouTrs(#4/30/2019#, 1))
        Assert.Equal("令和元年5月1日", NengouTrs(#5/1/2019#, 1))
        Assert.Equal("昭和64年1月7日", NengouTrs(#1/7/1989#, 1))
        Assert.Equal("", NengouTrs(Nothing, 1))
    End Sub

End Class
