''' <summary>One test for each job of the main screen, driven through its keys.</summary>
<Collection("UI")>
Public Class JobTests
    Private ReadOnly mShift_JIS As Text.Encoding = Text.Encoding.GetEncoding("Shift_JIS")

    <Fact>
    Public Sub Start_ReadsSettingsMastersAndDefinition_AndSweepsOldOkFiles()
        Dim strOld As String = Path.Combine(Work, "READ_OK_FILE", "OK_棚卸File_20200101.csv")
        Dim strNew As String = Path.Combine(Work, "READ_OK_FILE", "OK_棚卸File_" & Format(Now, "yyyyMMdd") & ".csv")
        Dim frm As StockTakeImportForm = Nothing
        ' The sweep runs while the screen is shown, so the files are laid in before.
        PrepareWork("")
        File.WriteAllText(strOld, "") : File.WriteAllText(strNew, "")
        frm = StartMain(Nothing)
        Assert.Equal("山田太郎", frm.CntHP.mcntHP_NAME(9))
        Assert.Equal(3, gintTADENGYO)
        Assert.Equal(1, gobjSyohn.mintSyohnTenpoLock)
        Assert.Equal("棚卸ＣＳＶ取込処理", gHeaderTitle)
        Assert.False(File.Exists(strOld))
        Assert.True(File.Exists(strNew))
        Assert.True(frm.CntFP.mcntFPintF_FUNC(10))
        Assert.False(frm.CntFP.mcntFPintF_FUNC(12))
        frm.Close()
    End Sub
End Class
