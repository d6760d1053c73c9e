''' <summary>One test for each job of the main screen, driven through its keys.</summary>
<Collection("UI")>
Public Class JobTests
    Private ReadOnly mShift_JIS As Text.Encoding = Text.Encoding.GetEncoding("Shift_JIS")

    <Fact>
    Public Sub Start_ReadsSettingsMastersAndDefinition_AndSweepsOldOkFiles()
        ' One file named with a past date and one with today's date, so the test can show that the
        ' sweep at start removes the old file and keeps today's.
        Dim strOld As String = Path.Combine(Work, "READ_OK_FILE", "OK_棚卸File_20200101.csv")
        Dim strNew As String = Path.Combine(Work, "READ_OK_FILE", "OK_棚卸File_" & Format(Now, "yyyyMMdd") & ".csv")
        Dim frm As StockTakeImportForm = Nothing
        ' The sweep runs while the screen is shown, so the files are laid in before.
        PrepareWork("")
        File.WriteAllText(strOld, "") : File.WriteAllText(strNew, "")
        ' Nothing skips PrepareWork, which deletes the work folder and would remove the two files
        ' just laid in.
        frm = StartMain(Nothing)
        Assert.Equal("山田太郎", frm.CntHP.mcntHP_NAME(9))
        Assert.Equal(3, gintTADENGYO)
        Assert.Equal(1, gobjSyohn.mintSyohnTenpoLock)
        Assert.Equal("棚卸ＣＳＶ取込処理", gHeaderTitle)
        Assert.False(File.Exists(strOld))
        Assert.True(File.Exists(strNew))
        ' Right after start, F10 (check) is enabled and F12 (execute) is not, so nothing can be
        ' executed before a check.
        Assert.True(frm.CntFP.mcntFPintF_FUNC(10))
        Assert.False(frm.CntFP.mcntFPintF_FUNC(12))
        frm.Close()
    End Sub

    <Fact>
    Public Sub F11_PicksTheReadFile()
        Dim strFile As String = Path.Combine(Work, "READ_FILE", "TANA.CSV")
        Dim frm = StartMain()
        ' Answers are queued before the key because the key's handler opens a modal dialog and
        ' blocks until it closes; the timer in Ui answers it from inside that modal loop.
        Answer(FileName(strFile))
        Key(frm, 11)
        Assert.Equal(strFile, frm.txtRead_File.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub F10_ChecksRowsAndCountsThem()
        Dim frm = StartMain()
        Key(frm, 10)
        ' The sample file has three data rows, and each of the three counts gets one of them.
        Assert.Equal("3", frm.lblRead_Co.Text)
        Assert.Equal({"1", "1", "1"}, {frm.lblOK_Co.Text, frm.lblOKNG_Co.Text, frm.lblNG_CO.Text})
        ' After the check, F12 and F5 are enabled and F10 is disabled until F3 resets the screen.
        Assert.True(frm.CntFP.mcntFPintF_FUNC(12))
        Assert.True(frm.CntFP.mcntFPintF_FUNC(5))
        Assert.False(frm.CntFP.mcntFPintF_FUNC(10))
        ' gudtTNATZ is indexed by data row from 1, so index 2 is the second row, whose store 3 is
        ' flagged.
        Assert.Equal(",店舗(3)", gudtTNATZ(2).mstrErr)
        ' The good row took its prices from store 1's product.
        Assert.Equal(90D, gudtTNATZ(1).mdecDKIN)
        ' The total is the unit price times the row's quantity: 90 × 3 = 270; the quantity 3 is
        ' also the last field of this row's line in the OK file.
        Assert.Equal(270D, gudtTNATZ(1).mdecDKEI)
        frm.Close()
    End Sub

    <Fact>
    Public Sub F12_WritesSlipsOkAndNgFiles_AndDeletesTheReadFile()
        Dim frm = StartMain()
        Key(frm, 10)
        ' The OK answers the confirmation that F12 shows before it writes anything.
        Answer(Click("OK"))
        Key(frm, 12)
        Assert.Contains(Seen, Function(s) s.EndsWith("実行処理を終了しました。"))
        ' Rows 1 and 2 reach the table, under stores 1 and 3. Row 2 carries its error type 3 in
        ' TNAERR, and row 3 is not written.
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM TNATZ"))
        Assert.Equal(2L, Sql("SELECT COUNT(DISTINCT TENPO) FROM TNATZ"))
        Assert.Equal(3, Sql("SELECT TNAERR FROM TNATZ WHERE TENPO = 3"))
        Assert.False(File.Exists(Path.Combine(Work, "READ_FILE", "TANA.CSV")))
        Dim strOk() As String = File.ReadAllLines(gstrOKFile, mShift_JIS)
        Assert.Single(strOk)
        ' The two eight-digit fields are matched by pattern, not by fixed values; the rest of the
        ' line repeats the good row's fields.
        Assert.Matches("^正常,1,\d{8},\d{8},1,20261215,10,4901234567894,3$", strOk(0))
        ' Row 2 (store error) and row 3 (length error) go to the NG file. Row 3's line has one
        ' field fewer than row 2's.
        Assert.Equal({"処理エラー,2,店舗(3),3,20261215,10,4901234567894,2", "未処理エラー,3,全体長(4),1,20261215,11,4909876543217"},
                     File.ReadAllLines(gstrNGFile, mShift_JIS))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Unattended_ReadsAndExecutesTheFile_ThenCloses()
        PrepareWork("TANA.CSV")
        Sql("DELETE FROM TNATZ")
        ' The built program runs under mono with the argument 1, which the test name ties to the
        ' unattended run. The test allows it 60 s to read, execute and exit by itself.
        Dim psi As New ProcessStartInfo("mono", "H0791QF.exe 1") With {.WorkingDirectory = TestDir, .UseShellExecute = False}
        Using proc As Process = Process.Start(psi)
            Assert.True(proc.WaitForExit(60000))
        End Using
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM TNATZ"))
        ' Single() holds because PrepareWork left the LOG folder empty, so the run must have
        ' written exactly one log file.
        Dim strLog As String = File.ReadAllText(Directory.GetFiles(Path.Combine(Work, "LOG")).Single(), mShift_JIS)
        Assert.Contains("自動実行開始しました。", strLog)
        Assert.Contains("自動実行終了しました。", strLog)
    End Sub

    <Fact>
    Public Sub F5F6F7_ShowPrintAndWritePdfOfTheErrorRows()
        Dim strPreview As String = "", blnOpen As Boolean = True
        Dim strPdf As String = Path.Combine(Work, "PDF", "err.PDF")
        Dim frm = StartMain()
        Key(frm, 10)
        ' Two answers: the first is for the preview window, and the second cancels the print
        ' dialog that F9 opens from it.
        Answer(Sub(f)
                   Dim viewer = CType(f, mFrmRptPrint).Viewer1
                   Dim dtmEnd As Date = Now.AddSeconds(10)
                   ' The preview fills its pages after it is shown, so the messages are pumped for
                   ' up to 10 s until the page text appears.
                   Do While viewer.PagesText = "" AndAlso Now < dtmEnd
                       Application.DoEvents()
                   Loop
                   strPreview = viewer.PagesText
                   ' Typed in the preview: F9 opens the print dialog (cancelled), F1 closes the preview.
                   f.BeginInvoke(Sub()
                                     Press(f, Keys.F9)
                                     Press(f, Keys.F1)
                                     ' blnOpen records whether F1 really closed the preview; if it
                                     ' didn't, the preview is closed here so that the test cannot
                                     ' hang, and the assert below fails.
                                     blnOpen = f.Visible
                                     If blnOpen Then f.Close()
                                 End Sub)
               End Sub, Click("Cancel"))
        Key(frm, 5)
        Assert.False(blnOpen)
        ' Seen(0) is the preview window, so Seen(1) must be the print dialog opened by F9.
        Assert.Equal("Print", Seen(1))
        Assert.Contains("2 20261215 3 0 0 0 4901234567894 処理エラー ,店舗(3)", strPreview)
        Assert.Contains("3 0 0 0 0 0 0 未処理エラー ,全体長(4)", strPreview)
        ' F6 prints without a preview: OK on the print dialog sends the job to the printer, and
        ' PrintedText reads back what that printer wrote.
        Answer(Click("OK"))
        Key(frm, 6)
        Assert.Equal("Print", Seen.Last())
        Assert.Contains("未処理エラー ,全体長(4)", PrintedText())
        ' F7 asks for a save path and writes the error rows as a PDF there.
        Answer(FileName(strPdf))
        Key(frm, 7)
        Dim strText As String = PdfText(strPdf)
        Assert.Contains("処理エラー ,店舗(3)", strText)
        Assert.Contains("未処理エラー ,全体長(4)", strText)
        frm.Close()
    End Sub

    <Fact>
    Public Sub F8_WritesTheErrorRowsAsCsv()
        Dim strCsv As String = Path.Combine(Work, "CSV", "err.CSV")
        Dim frm = StartMain()
        Key(frm, 10)
        Answer(FileName(strCsv))
        Key(frm, 8)
        ' The expected file is the title with the program id, a blank line, the header and the two
        ' error rows. The doubled comma comes from the error text itself starting with a comma,
        ' and each line ends with a comma.
        Assert.Equal({"棚卸ＣＳＶ取込処理(H0791QF)", "", "ライン,処理日,店舗,仕入先,伝票番号,行,商品,エラータイプ,",
                      "2,20261215,3,0,0,0,4901234567894,処理エラー,,店舗(3),", "3,0,0,0,0,0,0,未処理エラー,,全体長(4),"},
                     File.ReadAllLines(strCsv, mShift_JIS))
        frm.Close()
    End Sub

    <Fact>
    Public Sub F9_ShowsTheDefinitionInForce()
        ' blnSave starts True so that the False asserted below can only come from reading the key
        ' state on the definition screen.
        Dim blnFlag As Boolean, strColumn As String = "", blnSave As Boolean = True
        Dim frm = StartMain()
        Answer(Sub(f)
                   Dim frmChange = CType(f, FrmH0791QF_変更)
                   ' These values are read while the definition screen is open; F1 then closes it
                   ' without saving.
                   blnFlag = gChkT(2).Checked
                   strColumn = gtxtC(17).Text
                   blnSave = frmChange.CntFP.mcntFPintF_FUNC(12)
                   frmChange.CntFP.cntFkey_Down_Chk(1)
               End Sub)
        Key(frm, 9)
        Assert.True(blnFlag)
        Assert.Equal("5", strColumn)
        Assert.False(blnSave)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ShiftF9_SavesTheChangedDefinition_AndTheNextReadUsesIt()
        Dim frm = StartMain()
        ' Shift+F9 (key 21) with gchkM(2) unchecked; the saved definition then holds the store
        ' entry shown below.
        ChangeDefinition(frm, Sub() gchkM(2).Checked = False)
        Assert.Contains("<Xml店舗>Dummy,              　　　　 店舗,0001,001,00000,001,0001,0005,1,</Xml店舗>",
                        File.ReadAllText(Path.Combine(Application.StartupPath, "INI", "H0791QF_棚卸CSV取込.xml"), mShift_JIS))
        Key(frm, 10)
        ' With that change, row 2 no longer fails on its store, so the counts move from 1/1/1 to 2
        ' OK, 0, 1 NG.
        Assert.Equal({"2", "0", "1"}, {frm.lblOK_Co.Text, frm.lblOKNG_Co.Text, frm.lblNG_CO.Text})
        frm.Close()
    End Sub

    <Fact>
    Public Sub ShiftF5_SetsTheTargetStores()
        Dim strShown As String = ""
        Dim frm = StartMain()
        ' The first answer is for the setting screen. Its F5 opens the store picker, which the
        ' second answer handles by checking the second store and clicking 決定. BeginInvoke lets
        ' this answer return before F5 blocks on that picker.
        Answer(Sub(f) f.BeginInvoke(Sub()
                                        Dim frmSetting = CType(f, FrmH0791QF_設定)
                                        frmSetting.CntFP.cntFkey_Down_Chk(5)
                                        strShown = frmSetting.mlblTenpo.Text
                                        frmSetting.CntFP.cntFkey_Down_Chk(1)
                                    End Sub),
               Sub(f)
                   All(f).OfType(Of CheckedListBox)().Single().SetItemChecked(1, True)
                   Click("決定")(f)
               End Sub)
        ' Shifted keys are numbered 12 above their plain key, so 17 is Shift+F5 (13 is Shift+F1,
        ' 21 is Shift+F9).
        Key(frm, 17)
        Assert.Equal("0002  ", strShown)
        ' Two stores are listed in the picker, and index 1, the second, is now selected.
        Assert.Equal(2, gFrm店舗選択.mintTenpo_Max)
        Assert.True(gFrm店舗選択.mudtTENPO_SET(1).blnTSEL)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ShiftF1_WrongPasswordKeepsTheStaff_RightOneChangesIt()
        Dim frm = StartMain()
        ' Answers in order: pick staff 2, give the wrong password 1, OK on the error message, then
        ' 戻る on the picker shown again. The staff therefore stays 1.
        Answer(AddressOf PickStaff2, Password("1"), Click("OK"), Click("戻る"))
        Key(frm, 13)
        Assert.Contains(Seen, Function(s) s.EndsWith("パスワードが違います。担当者入力できません"))
        Assert.Equal(1L, glngIni担当者)
        ' 1234 is staff 2's password in the sample master (see the staff check in PartTests), so
        ' this time the staff and the header name change.
        Answer(AddressOf PickStaff2, Password("1234"))
        Key(frm, 13)
        Assert.Equal(2L, glngIni担当者)
        Assert.Equal("鈴木花子", frm.CntHP.mcntHP_NAME(9))
        frm.Close()
    End Sub

    <Fact>
    Public Sub F3_ResetsTheScreen_F1_ClosesAndKeepsTheLastPaths()
        Dim frm = StartMain()
        Key(frm, 10)
        Key(frm, 3)
        Assert.Equal("", frm.lblOK_Co.Text)
        Assert.True(frm.CntFP.mcntFPintF_FUNC(10))
        ' Set before F1 so that closing the screen has to write this path into the settings file
        ' checked below.
        gstrIniCSV_READ_PATHLast = "/tmp/H0791QF/CSV"
        Key(frm, 1)
        Assert.False(frm.Visible)
        Assert.Contains("<XmlCSV_READ_PATHLast>/tmp/H0791QF/CSV</XmlCSV_READ_PATHLast>",
                        File.ReadAllText(Path.Combine(Application.StartupPath, "INI", "H0791QF_初期設定.xml"), mShift_JIS))
    End Sub

    ''' <summary>
    ''' Selects the second entry of the staff list, staff 2, and confirms it with 選択.
    ''' </summary>
    Private Shared Sub PickStaff2(f As Form)
        All(f).OfType(Of ListView)().Single().Items(1).Selected = True
        Click("選択")(f)
    End Sub

    Private Shared Function Password(strPassWord As String) As Action(Of Form)
        Return Sub(f)
                   All(f).OfType(Of TextBox)().Single().Text = strPassWord
                   Click("OK")(f)
               End Sub
    End Function

    ''' <summary>The text of the file that the printer stand-in writes, waited for until it is whole, at most 20 s.</summary>
    Friend Shared Function PrintedText() As String
        Dim dtmEnd As Date = Now.AddSeconds(20)
        Dim strFile As String = Nothing
        ' Sleeps first, then looks for the one PDF in the printed folder. The loop ends once that
        ' file's text ends with the %%EOF trailer, so a half-written job is not read, or after 20
        ' s.
        Do Until strFile IsNot Nothing AndAlso File.ReadAllText(strFile).TrimEnd().EndsWith("%%EOF") OrElse Now > dtmEnd
            Threading.Thread.Sleep(200)
            strFile = Directory.GetFiles(Printed, "*.pdf").SingleOrDefault()
        Loop
        Dim strText As String = PdfText(strFile)
        ' The file is deleted so that the next call's SingleOrDefault finds only the next job.
        File.Delete(strFile)
        Return strText
    End Function

    Friend Shared Function PdfText(strPdf As String) As String
        ' -raw keeps the text in the order it is drawn, and the output file "-" sends the text to
        ' standard output, which is read whole.
        Dim psi As New ProcessStartInfo("pdftotext", "-raw """ & strPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using proc As Process = Process.Start(psi)
            Return proc.StandardOutput.ReadToEnd()
        End Using
    End Function
End Class
