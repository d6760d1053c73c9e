''' <summary>The rules and error paths that the jobs rest on, part by part.</summary>
<Collection("UI")>
Public Class PartTests
    ''' <summary>
    ''' Each part test gets a common object that has its settings copied in, has been started and
    ''' has an open database connection; both steps are asserted to succeed.
    ''' </summary>
    Private Shared Function CommDB() As clsCommDB.mclsCommDB
        CopyIni(Application.StartupPath)
        Dim objCommDB As New clsCommDB.mclsCommDB With {.mstrPATH = Application.StartupPath}
        Assert.True(objCommDB.pfc共通開始(Nothing))
        Assert.True(objCommDB.pfcDBOpen())
        Return objCommDB
    End Function

    <Fact>
    Public Sub CommDB_SettingsMessagesDocumentNumbersAndCsvLines()
        Dim objCommDB = CommDB()
        Assert.Equal(1, objCommDB.Xml初期設定.Xml会社)
        Assert.Equal(0, objCommDB.gintSYS_TYPE)
        ' The staff number set here is written by psb共通終了 and read back by the next pfc共通開始, which
        ' proves the settings are saved and reloaded.
        objCommDB.Xml初期設定.Xml担当者 = 2
        objCommDB.psb共通終了()
        Assert.True(objCommDB.pfc共通開始(Nothing))
        Assert.Equal(2L, objCommDB.Xml初期設定.Xml担当者)

        Assert.True(objCommDB.FncGET_MSG(22, 22))
        Assert.Equal("ファイルは使用中です。", objCommDB.mstrMsg_1)
        ' A message number that does not exist gives False rather than an exception.
        Assert.False(objCommDB.FncGET_MSG(91, 99))

        ' Each call advances the print sequence by exactly one.
        objCommDB.pfcGetRrinrSEQ_999()
        Dim intFirst As Integer = objCommDB.mintPrintSEQ_999
        objCommDB.pfcGetRrinrSEQ_999()
        Assert.Equal(intFirst + 1, objCommDB.mintPrintSEQ_999)

        objCommDB.mstrCSV_Write_File_Name = Path.Combine(Path.GetTempPath(), "h0791qf_part.csv")
        ' The trace shows the flag: "old" is written, False then starts the file again with "a,b",
        ' and True appends "c". The file ends as the two lines "a,b" and "c".
        Assert.True(objCommDB.pfcCSV_Write_Item("T", True, "old"))
        Assert.True(objCommDB.pfcCSV_Write_Item("T", False, "a,b"))
        Assert.True(objCommDB.pfcCSV_Write_Item("T", True, "c"))
        Assert.Equal({"a,b", "c"}, File.ReadAllLines(objCommDB.mstrCSV_Write_File_Name, Text.Encoding.GetEncoding("Shift_JIS")))
        objCommDB.mstrCSV_Write_File_Name = "/no/such/folder/x.csv"
        ' A folder that does not exist makes the write return False rather than throw.
        Assert.False(objCommDB.pfcCSV_Write_Item("T", True, "c"))
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub CommDB_NoSettingsFile_NoStart()
        ' With no settings file under the given path, start returns False.
        Dim objCommDB As New clsCommDB.mclsCommDB With {.mstrPATH = "/no/such/folder"}
        Assert.False(objCommDB.pfc共通開始(Nothing))
    End Sub

    <Fact>
    Public Sub Masters_SingleRowReadsFindTheRowOrSayFalse()
        Dim objCommDB = CommDB()
        Dim objSyohn As New clsSYOHN.mclsSYOHN With {.mcnnMate = objCommDB.mcnnMate}
        ' The product is looked up by company, store and code: store 2 has no row, while store 0
        ' has a row with price 100 and supplier 500.
        objSyohn.mudtSYOHN(0).mintKAISYA = 1
        objSyohn.mudtSYOHN(0).mintTENPO = 2
        objSyohn.mudtSYOHN(0).mlngCD = 4901234567894
        Assert.False(objSyohn.fnc商品_get())
        objSyohn.mudtSYOHN(0).mintTENPO = 0
        Assert.True(objSyohn.fnc商品_get())
        Assert.Equal(100D, objSyohn.mudtSYOHN(0).mdecDKIN)
        Assert.Equal(500, objSyohn.mudtSYOHN(0).mintSIIRE)

        ' Staff 2's password 1234 is the one the Shift+F1 job test types.
        Dim objTanto As New clsTANTO.mclsTANTO With {.mcnnMate = objCommDB.mcnnMate, .mintKAISYA = 1, .mlngCD = 2}
        Assert.True(objTanto.fncTANTO_Check())
        Assert.Equal(1234, objTanto.mintPassWord)
        objTanto.mlngCD = 99
        Assert.False(objTanto.fncTANTO_Check())

        Dim objBumon As New clsBUMON.mclsBUMON With {.mcnnMate = objCommDB.mcnnMate}
        objBumon.mudtBUMON(0).mintKAISYA = 1
        objBumon.mudtBUMON(0).mintCD = 20
        Assert.True(objBumon.fnc部門_get())
        Assert.Equal(2, objBumon.mudtBUMON(0).mintTAXNO)
        objBumon.mudtBUMON(0).mintCD = 99
        Assert.False(objBumon.fnc部門_get())

        Dim objSystm As New clsSYSTM.mclsSYSTM With {.mcnnMate = objCommDB.mcnnMate}
        objSystm.mudtSYSTM(0).mintKAISYA = 9
        Assert.False(objSystm.fncシステム_get())
        Dim objSname As New clsSNAME.mclsSNAME With {.mcnnMate = objCommDB.mcnnMate}
        objSname.mudtSNAME(0).mintKAISYA = 1
        objSname.mudtSNAME(0).mintMAIN = 8
        objSname.mudtSNAME(0).mlngSUB = 9
        Assert.False(objSname.fncその他名_get())
        Dim objTax As New clsTAXMF.mclsTAXMF With {.mcnnMate = objCommDB.mcnnMate, .mintKAISYA = 1, .mintCD = 7}
        Assert.False(objTax.fncTAXMF_Check())

        Dim dt As New DataTable
        ' The key MAKER plus HINBAN lets Rows.Find locate a filled row by both values at once.
        dt.PrimaryKey = {dt.Columns.Add("MAKER", GetType(Integer)), dt.Columns.Add("HINBAN", GetType(String))}
        Dim objHinban As New clsHINBAN.mclsHINBAN With {.mcnnMate = objCommDB.mcnnMate, .mintKAISYA = 1}
        objHinban.fncSQL_DataTable_Index_Get(dt)
        Assert.NotNull(dt.Rows.Find({200, "A-001"}))
        objCommDB.mcnnMate.Close()
    End Sub

    ''' <summary>
    ''' At 8 % and two decimals: 1000.99 × 1.08 = 1081.0692 and 1000.99 / 1.08 ≈ 926.8426. Type 0
    ''' cuts both (1081.06, 926.84), type 1 rounds both (1081.07, 926.84) and type 2 rounds both up
    ''' (1081.07, 926.85).
    ''' </summary>
    <Theory>
    <InlineData(0, 1000.99, 1081.06, 926.84)>
    <InlineData(1, 1000.99, 1081.07, 926.84)>
    <InlineData(2, 1000.99, 1081.07, 926.85)>
    Public Sub Tax_InAndOut_RoundAsTheSystemRowSays(intHasu As Integer, dblAmount As Double, dblIn As Double, dblOut As Double)
        Dim objTax As New cls共通.mclsTAX With {.mintInKeta = 2, .mintInType = intHasu, .mintTAX = 8, .mdecTAXOutData = CDec(dblAmount)}
        objTax.subTAXIN()
        Assert.Equal(CDec(dblIn), objTax.mdecTAXInData)
        objTax.mdecTAXInData = CDec(dblAmount)
        objTax.subTAXOut()
        Assert.Equal(CDec(dblOut), objTax.mdecTAXOutData)
    End Sub

    <Fact>
    Public Sub Tax_RateChangesOnItsDate()
        Dim frm = StartMain()
        ' FncTaxSyori is private, so it is reached through reflection. On the same 100, the day
        ' before 20191001 gives 108 and that day gives 110.
        Dim method = GetType(StockTakeImportForm).GetMethod("FncTaxSyori", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Equal(108D, method.Invoke(frm, New Object() {20190930, 1, 1, 1, True, 100D}))
        Assert.Equal(110D, method.Invoke(frm, New Object() {20191001, 1, 1, 1, True, 100D}))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Slip_WrittenWithItsLines_AndASecondWithTheSameKeyTakesTheNextSeq()
        Dim objCommDB = CommDB()
        Sql("DELETE FROM TNATZ")
        Dim objTnat As New clsTNAT.ClsTNAT With {.mcnnMate = objCommDB.mcnnMate, .mobjcommDB = objCommDB, .mlngTANTO = 1, .mstrPGMID = "H0791QF", .mintM_udt_Max = 2}
        objTnat.mudtKey = New clsTNAT.ClsTNAT.Data_Key With {.intKAISYA = 1, .intTENPO = 1, .intDENP = 5, .intKUBN = 1}
        ReDim objTnat.mudtM(2)
        objTnat.mudtM(1).lngJAN = 4901234567894
        objTnat.mudtM(1).lngTANTO = 2
        objTnat.mudtM(2).decKOSU = 3
        ' Two inserts with the same key make 4 rows, and the second slip takes SEQ 2.
        Assert.True(objTnat.FncTNATZ_Insert_Syori())
        Assert.True(objTnat.FncTNATZ_Insert_Syori())
        Assert.Equal(4L, Sql("SELECT COUNT(*) FROM TNATZ"))
        Assert.Equal(2, Sql("SELECT MAX(SEQ) FROM TNATZ WHERE DENP = 5"))
        Assert.Equal(1L, Sql("SELECT TANTO FROM TNATZ WHERE GYO = 1 AND SEQ = 1"))
        ' A line count beyond the array (ReDim to 2) makes the insert return False, and the row
        ' count stays 4, so no part of that slip is written.
        objTnat.mintM_udt_Max = 3
        Assert.False(objTnat.FncTNATZ_Insert_Syori())
        Assert.Equal(4L, Sql("SELECT COUNT(*) FROM TNATZ"))
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub Start_DefinitionFromTheSystemFolder_ElseTheDefaultWritten()
        Dim enc = Text.Encoding.GetEncoding("Shift_JIS")
        Dim strDef As String = Path.Combine(Application.StartupPath, "INI", "H0791QF_棚卸CSV取込.xml")
        PrepareWork("")
        ' SYSTEM_DIR is pointed at Work/SYS, and the definition placed there has another title, so
        ' the title shows which file was read.
        ChangeSettings("<XmlSYSTEM_DIR />", "<XmlSYSTEM_DIR>" & Work & "/SYS</XmlSYSTEM_DIR>")
        Directory.CreateDirectory(Path.Combine(Work, "SYS", "INI"))
        File.WriteAllText(Path.Combine(Work, "SYS", "INI", "H0791QF_棚卸CSV取込.xml"), File.ReadAllText(strDef, enc).Replace("棚卸ＣＳＶ取込処理", "本部棚卸"), enc)
        ' blnPrepared keeps the changed settings, and Nothing keeps the work folder holding SYS.
        Dim frm = StartMain(Nothing, blnPrepared:=True)
        Assert.Equal("本部棚卸", gHeaderTitle)
        frm.Close()

        ' The default's OK folder is c:\Mate\READ_OK_FILE, which here is a folder of that name in the working folder.
        Process.Start("mkdir", "-p 'c:\Mate\READ_OK_FILE'").WaitForExit()
        ' CopyIni restores the shipped settings, and the definition beside the program is deleted,
        ' so start must write the default definition back.
        CopyIni(Application.StartupPath)
        File.Delete(strDef)
        frm = StartMain(Nothing, blnPrepared:=True)
        Assert.Equal("棚卸ＣＳＶ取込処理", gHeaderTitle)
        Assert.Contains("<Xml読込ファイル>c:\Mate\READ_FILE,TANA.CSV,", File.ReadAllText(strDef, enc))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Start_UnknownStaffOpensThePicker()
        ' Staff 99 is not in the master, so start opens the picker. blnPrepared keeps the queued
        ' answer, which picks the first entry, staff 1.
        ChangeSettings("<Xml担当者>1<", "<Xml担当者>99<")
        Answer(Sub(f)
                   All(f).OfType(Of ListView)().Single().Items(0).Selected = True
                   Click("選択")(f)
               End Sub)
        Dim frm = StartMain(blnPrepared:=True)
        Assert.Equal("山田太郎", frm.CntHP.mcntHP_NAME(9))
        Assert.Equal(1L, glngIni担当者)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Print_TheInstalledPrinterOfTheSettings_PrintsWithoutTheDialog()
        ' With a printer named in the settings, F6 prints with no print dialog, so "Print" never
        ' appears in Seen.
        ChangeSettings("<Xmlプリンター />", "<Xmlプリンター>PDF</Xmlプリンター>")
        Dim frm = StartMain(blnPrepared:=True)
        Key(frm, 10)
        Key(frm, 6)
        Assert.DoesNotContain("Print", Seen)
        Assert.Contains("処理エラー ,店舗(3)", JobTests.PrintedText())
        frm.Close()
    End Sub

    <Fact>
    Public Sub Execute_NewSlipWhenTheSystemRowsLinesAreFull()
        ' With four rows the first slip takes three lines at SEQ 1, and the fourth row starts a
        ' second slip at SEQ 2.
        Dim frm = StartMain("TANA4.CSV")
        Key(frm, 10)
        Key(frm, 12)
        Assert.Equal(3L, Sql("SELECT COUNT(*) FROM TNATZ WHERE SEQ = 1"))
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM TNATZ WHERE SEQ = 2"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Execute_AFailedSlipOrOkFileKeepsTheReadFile()
        Dim strRead As String = Path.Combine(Work, "READ_FILE", "TANA.CSV")
        ' The first slip's sales total overflows its column; the fourth row waits for the next slip.
        Dim frm = StartMain("TANA4.CSV")
        ' The quantity 9999999999 is too large for the first slip. The asserts show the whole run
        ' is undone: no row is left and the read file stays.
        File.WriteAllText(strRead, File.ReadAllText(strRead).Replace("4901234567894,2", "4901234567894,9999999999"))
        Key(frm, 10)
        Key(frm, 12)
        Assert.Contains(Seen, Function(s) s.EndsWith("実行中にエラーが発生しました。"))
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM TNATZ"))
        Assert.True(File.Exists(strRead))
        frm.Close()

        frm = StartMain()
        Key(frm, 10)
        ' With the OK folder gone, writing the OK file fails and the read file again stays.
        Directory.Delete(Path.Combine(Work, "READ_OK_FILE"))
        Key(frm, 12)
        Assert.Contains(Seen, Function(s) s.EndsWith("実行中にエラーが発生しました。"))
        Assert.True(File.Exists(strRead))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Read_TheFilesSupplierStays_AndTheTaxClassRulesTheCostWithTax()
        Dim frm = StartMain()
        ChangeDefinition(frm, Sub()
                                  ' Definition items 11 and 18 are set to CSV columns 6 and 7,
                                  ' which in the rows below hold 500 (supplier) and the cost (90
                                  ' or 1000).
                                  gChkT(11).Checked = True : gtxtC(11).Text = "6"
                                  gChkT(18).Checked = True : gtxtC(18).Text = "7"
                              End Sub)
        File.WriteAllText(Path.Combine(Work, "READ_FILE", "TANA.CSV"), "h" & vbLf & "1,20261215,10,4901234567894,3,500,90" & vbLf & "1,20261215,10,4909876543217,1,500,1000")
        Key(frm, 10)
        Assert.Equal(500, gudtTNATZ(2).mintSIIRE)
        ' Class 1 adds the department's 10 %; class 2 (the shirt's) leaves the cost as it is.
        Assert.Equal(99D, gudtTNATZ(1).mdecDKINS)
        Assert.Equal(1000D, gudtTNATZ(2).mdecDKINS)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Execute_NoStoreColumnAndNoStoreSet_WritesNothing()
        Dim frm = StartMain()
        ' The store column is switched off, and no target stores are set, so execute stops with a
        ' message and writes nothing.
        ChangeDefinition(frm, Sub() gChkT(2).Checked = False)
        Key(frm, 10)
        Key(frm, 12)
        Assert.Contains(Seen, Function(s) s.EndsWith("対象店舗が設定されていません。"))
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM TNATZ"))
        frm.Close()
    End Sub
End Class

''' <summary>The rules of the program's own controls.</summary>
<Collection("UI")>
Public Class ControlTests
    <Fact>
    Public Sub KeyPanel_RaisesOnlyEnabledKeys_ShiftKeysIncluded()
        Dim intDown As Integer = 0
        Dim panel As New cntFkeyPanel.cntFkeyPanel
        panel.mcntFP_Init()
        AddHandler panel.cntFkey_Down, Sub(e) intDown = e
        panel.mcntFPintF_FUNC(5) = True
        ' Key 17 is not enabled, so no event is raised; keys 5 and 21 raise once they are enabled.
        panel.cntFkey_Down_Chk(17)
        Assert.Equal(0, intDown)
        panel.cntFkey_Down_Chk(5)
        Assert.Equal(5, intDown)
        panel.mcntFPintF_FUNC(21) = True
        panel.cntFkey_Down_Chk(21)
        Assert.Equal(21, intDown)
    End Sub

    Private Class TypedTextBox
        Inherits NnsTextBox.NnsTextBox
        ''' <summary>
        ''' Each character goes through OnKeyPress first. Only one the control leaves unhandled is
        ''' inserted, as typing would.
        ''' </summary>
        Public Sub Type(strKeys As String)
            For Each chrKey As Char In strKeys
                Dim e As New KeyPressEventArgs(chrKey)
                OnKeyPress(e)
                If Not e.Handled Then SelectedText = chrKey
            Next
        End Sub
    End Class

    <Fact>
    Public Sub TextBox_NumericTakesDigitsOnly_TextStopsAtItsShiftJisBytes()
        Dim txtNum As New TypedTextBox With {.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値}
        ' Letters and the minus are refused in numeric mode, leaving "12".
        txtNum.Type("1a2-")
        Assert.Equal("12", txtNum.Text)
        Dim txtText As New TypedTextBox With {.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角, .NnsMaxByte = 5}
        ' 棚卸 takes 4 Shift_JIS bytes and a takes 1, which reaches the limit of 5, so b is refused.
        txtText.Type("棚卸ab")
        Assert.Equal("棚卸a", txtText.Text)
    End Sub
End Class
