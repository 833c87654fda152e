<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The record files and the student index, through Module1 as the forms use it.</summary>
Public Class DataTests

    Friend Shared Function NewFolder() As String
        Dim d = Path.Combine(Path.GetTempPath(), "nrx" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(d)
        Return d
    End Function

    <Fact>
    Public Sub StudentRecordWithJapaneseNameIsWrittenAndIndexed()
        SeitoDrv = NewFolder()
        ClassMax = 1 : Gakunen = 1
        ' file numbers belong to the assembly that opens them: the test writes NAME as makeFile does
        FileOpen(1, SeitoDrv & "NAME", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(SeitoData))
        SeitoData = Nothing
        FilePut(1, SeitoData, 1)
        FileGet(1, f1, 1)
        SeitoData = f1
        SeitoData.Seito = "山田　太郎"
        SeitoData.GakuNo(0) = 112
        FilePut(1, SeitoData, 1)
        FileClose(1)
        KanriTrs()
        GetRecord()
        Assert.Equal(1, MaxNinzu)
        Assert.Equal("山田　太郎", Namae(1))
        Assert.Equal(1, RecConv(112, 0))
        Assert.Equal(112, minNo)
    End Sub

End Class
