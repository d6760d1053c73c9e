' Holds the program-wide state that the forms share: command codes, settings fields with the
' gintIni and gstrIni prefixes, master-access objects, function-key panel colours and captions,
' cached master tables, arrays of screen controls, and the read, OK and NG file streams.
' Everything is Public in a Module, so any form reads and writes these fields directly. A value
' set in one place, such as gintPrintType, gstrPrinterNm or gintIniTotalPage, later steers how
' mFrmRptPrint builds and outputs its report. SubOK_FIle_Delete removes dated CSV files older than
' a retention period read from slot 202 of gudt項目Data. Option Strict Off lets that routine assign
' formatted date strings to Integer variables through implicit conversion.
Option Strict Off
Option Explicit On

Imports Oracle.DataAccess.Client
Imports System.IO
Imports Frm = H0791QF.mFrmRptPrint

Module ModH0791QF_Main


    ''' <summary>
    ''' Integer codes with gaps: 2, 4, 14 to 16 and 18 to 20 are not assigned, and C_設定 (17) is
    ''' declared after C_変更 (21), so the declaration order does not follow the numbering.
    ''' </summary>
    Public Const C_終了 As Integer = 1, C_中止 As Integer = 3, C_表示 As Integer = 5, C_印字 As Integer = 6
    Public Const C_ＰＤＦ As Integer = 7, C_ＣＳＶ As Integer = 8
    Public Const C_確認 As Integer = 9, C_読込 As Integer = 10, C_検索 As Integer = 11, C_実行 As Integer = 12, C_担当 As Integer = 13
    Public Const C_変更 As Integer = 21, C_設定 As Integer = 17

    ''' <summary>
    ''' Only declared here, never created, so each dialog stays Nothing until an instance is
    ''' assigned to it.
    ''' </summary>
    Public gobjReadFD As OpenFileDialog
    Public gobjWriteFD As SaveFileDialog

    ''' <summary>
    ''' Each slot of gudt項目Data holds one of these; SubOK_FIle_Delete reads slot 202, taking the
    ''' folder from strDummy, the file-name prefix from strName and the retention day count from
    ''' intFlag.
    ''' </summary>
    Public Structure 項目Data
        Public strDummy As String
        Public strName As String
        Public intFlag As Integer
        Public intColam As Integer
        Public intCheck As Integer
        Public intNumeric As Integer
        Public intZero As Integer
        Public intByte As Integer
        Public intNull As Integer
    End Structure

    ''' <summary>
    ''' Thirty header-name strings per entry; gudt帳票ヘッダー項目Data is declared with bound 4, which gives
    ''' five entries indexed 0 to 4.
    ''' </summary>
    Public Structure 帳票ヘッダー項目
        Dim mstrHeaderNm1 As String
        Dim mstrHeaderNm2 As String
        Dim mstrHeaderNm3 As String
        Dim mstrHeaderNm4 As String
        Dim mstrHeaderNm5 As String
        Dim mstrHeaderNm6 As String
        Dim mstrHeaderNm7 As String
        Dim mstrHeaderNm8 As String
        Dim mstrHeaderNm9 As String
        Dim mstrHeaderNm10 As String
        Dim mstrHeaderNm11 As String
        Dim mstrHeaderNm12 As String
        Dim mstrHeaderNm13 As String
        Dim mstrHeaderNm14 As String
        Dim mstrHeaderNm15 As String
        Dim mstrHeaderNm16 As String
        Dim mstrHeaderNm17 As String
        Dim mstrHeaderNm18 As String
        Dim mstrHeaderNm19 As String
        Dim mstrHeaderNm20 As String
        Dim mstrHeaderNm21 As String
        Dim mstrHeaderNm22 As String
        Dim mstrHeaderNm23 As String
        Dim mstrHeaderNm24 As String
        Dim mstrHeaderNm25 As String
        Dim mstrHeaderNm26 As String
        Dim mstrHeaderNm27 As String
        Dim mstrHeaderNm28 As String
        Dim mstrHeaderNm29 As String
        Dim mstrHeaderNm30 As String
    End Structure

    Public gintIni会社 As Integer              '会社コード
    Public gintIni店舗 As Integer              '店舗コード
    Public gstrIni名称 As String               '名称
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long             ' ログインＩＤ
    Public gintInt複数起動 As Integer         ' 複数使用の時
    Public gstrIniオラクル As String             ' オラクルサーバー
    Public gstrIniCSV_READ_PATH As String        ' csvファイルパス
    Public gstrIniCSV_READ_PATHLast As String        ' 更新前csvファイルパス
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String        ' csvファイルパス
    Public gstrIniCSV_WRITE_PATHLast As String        ' 更新前csvファイルパス
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String        ' Exclファイルパス
    Public gstrIniPDF_PATH As String        ' PDFファイルパス
    Public gstrIniLOG_PATH As String        ' Logファイルパス
    Public gstrIniLOG As String        ' Logファイルパス
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gstrIniプリンター As String
    Public gintIni週開始曜日 As Integer  '1.月曜日 7:日曜日
    Public gintIni下代表示 As Integer
    ''' <summary>
    ''' mFrmRptPrint passes True to the report's Run call only when this equals 1; any other value
    ''' uses the parameterless Run.
    ''' </summary>
    Public gintIniTotalPage As Integer '合計ページ印刷 1:ON(先頭ページで出力)
    Public gstrAPL_PATH As String        ' csvファイルパス
    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer
    Public gintKoteiSiire As Integer   '固定仕入先表示
    Public Gint処理区分 As Integer

    Public Structure Command項目
        Dim mstrConnand As String
    End Structure

    Public gAll_PrintSEQ As Integer

    Public gudtCommandData(5) As Command項目       ' 0 — 終了、開始日付、本店、エラーファイル、本店ファイル、各店ファイル
    Public gblnAutoRun As Boolean = False


    Public Structure Data
        Dim mintKAISYA As Integer
        Dim mintTENPO As Integer
        Dim mintHTNO As Integer
        Dim mintDENP As Integer
        Dim mintSEQ As Integer
        Dim mintKUBN As Integer
        Dim mintMKUBN As Integer
        Dim mintGYO As Integer
        Dim mintBGYO As Integer
        Dim mintSDATE As Integer
        Dim mintSTIME As Integer
        Dim mintTANA As Integer
        Dim mlngTANTO As Long
        Dim mintSIIRE As Integer
        Dim mintMaker As Integer
        Dim mintBUMON As Integer
        Dim mlngJAN As Long
        Dim mintITAK As Integer
        Dim mintTAXKUBN As Integer
        Dim mdecKOSU As Decimal
        Dim mdecDKIN As Decimal
        Dim mdecDKINS As Decimal
        Dim mdecUKIN As Decimal
        Dim mdecUKINS As Decimal
        Dim mdecDKEI As Decimal
        Dim mdecDKEIS As Decimal
        Dim mdecUKEI As Decimal
        Dim mdecUKEIS As Decimal
        Dim mintSKUBN As Integer
        Dim mintTNAERR As Integer
        Dim mstrHINBAN As String
        Dim mintCOLONO As Integer
        Dim mintSIZENO As Integer
        Dim mintKISETU As Integer
        Dim mstrCOLOR As String
        Dim mstrSSIZE As String
        Dim mintERR As Integer
        Dim mstrErr As String
        Dim mintSyoriDate As Integer
        Dim mintSyoriTime As Integer


    End Structure

    ''' <summary>
    ''' Declared without bounds, so it is Nothing until an array is assigned; each element is one
    ''' Data record.
    ''' </summary>
    Public gudtTNATZ As Data()

    Public gudtM As clsTNAT.ClsTNAT.Data_M()
    Public gudtKEY As clsTNAT.ClsTNAT.Data_Key
    Public M_udt_max As Integer

    ''' <summary>
    ''' mFrmRptPrint writes this title into its log lines with both full-width and half-width spaces
    ''' removed.
    ''' </summary>
    Public gHeaderTitle As String               ''画面タイトル
    Public gstrH0791QFTitle As String               ''帳票タイトル

    Public gint1LineFlag As Integer
    Public gstr種別 As String
    Public gint2LineFlag As Integer

    Public gintMax_SITZMcolam As Integer

    Public gstrCSV_File_Name As String
    Public gstrCSV_File_Co As Integer
    Public gintOK_Co As Integer
    Public gintOKNG_Co As Integer
    Public gintNG_Co As Integer
    Public gintWrite_Co As Integer
    Public gintERRType As Integer
    Public gintTouroku_Co As Integer
    Public gblnInsert As Boolean
    Public gblnUpdate As Boolean

    Public gintTenpo() As Integer
    Public gintTenpo_max As Integer

    ''' <summary>
    ''' Chooses the path taken in mFrmRptPrint's Load handler: 1 preview, 2 direct print, 3 PDF
    ''' export; any other value only fetches the system date and sequence number.
    ''' </summary>
    Public gintPrintType As Integer
    ''' <summary>
    ''' If this is not blank after Trim, mFrmRptPrint copies it into gstrIniプリンター before direct
    ''' printing, so the override stays in effect for the rest of the run.
    ''' </summary>
    Public gstrPrinterNm As String


    Public gstrName As String = "NNS_MATE"
    Public gstrVER As String = ""
    Public gstrPGMID As String = "H0791QF"
    ''' <summary>
    ''' mFrmRptPrint uses this object for the system-date fetch, the print sequence number, logging,
    ''' the screen-resolution setting and the PDF output path in mstrCSV_Write_File_Name.
    ''' </summary>
    Public gobjCommDB As New clsCommDB.mclsCommDB  '共通クラス
    ''' <summary>
    ''' Created without a connection string, so it must be configured and opened before any command
    ''' uses it.
    ''' </summary>
    Public mcnnMate As New OracleConnection

    'マスタアクセス用のクラス宣言
    Public gobjTenpo As New clsTENPO.mclsTENPO 'クラス宣言
    Public gobjBumon As New clsBUMON.mclsBUMON 'クラス宣言
    Public gobjTanto As New clsTANTO.mclsTANTO 'クラス宣言
    Public gobjSystm As New clsSYSTM.mclsSYSTM 'クラス宣言
    Public gobjMaker As New clsMAKER.mclsMAKER 'クラス宣言
    Public gobjClass As New clsCLASS.mclsCLASS 'クラス宣言
    Public gobjHinban As New clsHINBAN.mclsHINBAN 'クラス宣言
    Public gobjSname As New clsSNAME.mclsSNAME  '仕入先名クラス
    Public gobjSiire As New clsSIIRE.mclsSIIRE '仕入先クラス
    Public gobjSyohn As New clsSYOHN.mclsSYOHN '商品クラス
    Public gobjTaxMF As New clsTAXMF.mclsTAXMF 'TAXクラス

    Public gobjPassWord As New cls共通.mFrmPassWord
    Public gobjJan As New cls共通.mClsＪＡＮ管理

    '店舗選択共通クラス
    Public gFrm店舗選択 As New Frm店舗選択.mFrm店舗選択
    '----------2016.03.28倍率対応-------ここから----------
    Public gobj共通TAX As New cls共通.mclsTAX
    '----------2016.03.28倍率対応-------ここまで----------

    ' ''----------2019.02.14 No.150 Mod Start ----------
    Public gobjTNATZ As New clsTNAT.ClsTNAT
    ' ''----------2019.02.14 No.150 Mod End ----------


    '画面制御用クラス
    Public gobj画面 As New cls画面.mcls画面

    '# Foreground Color of Function key Panel -------------------------------------------------------------
    '#
    Public gcolFフリー As Color = Color.Black
    Public gcolF新規 As Color = Color.FromArgb(40, 255, 40)
    Public gcolF変更 As Color = Color.FromArgb(255, 130, 0)
    Public gcolF削除 As Color = Color.FromArgb(255, 0, 130)
    Public gcolF印字 As Color = Color.FromArgb(0, 130, 255)
    '#
    '# Background Color of Function key Panel -------------------------------------------------------------
    '#
    Public gcolBフリー As Color = Color.FromArgb(235, 235, 235)
    Public gcolB新規 As Color = Color.FromArgb(190, 255, 190)
    Public gcolB変更 As Color = Color.FromArgb(255, 255, 190)
    Public gcolB削除 As Color = Color.FromArgb(255, 190, 255)
    Public gcolB印字 As Color = Color.FromArgb(190, 255, 255)

    ''' <summary>
    ''' These captions pair by suffix (フリー, 新規, 変更, 削除, 印字) with the gcolF text colours and gcolB
    ''' background colours above; the フリー mode has an empty caption.
    ''' </summary>
    Public gstrフリー処理 As String = ""
    Public gstr新規処理 As String = "[ 新規処理 ]"
    Public gstr変更処理 As String = "[ 変更処理 ]"
    Public gstr削除処理 As String = "[ 削除処理 ]"
    Public gstr印字処理 As String = "[ 出力処理 ]"
    '#
    '# End Of Global Variable Definition (gcsDef.txt)------------------------------------------------------

    Public gdtbTenpo As New DataTable
    Public gdtbBumon As New DataTable
    Public gdtbMaker As New DataTable
    Public gdtbClass As New DataTable
    Public gdtbSiire As New DataTable
    Public gdtbHinban As New DataTable
    Public gdtbTanto As New DataTable
    Public gdtbSname As New DataTable
    Public gintTADENGYO As Integer

    ''' <summary>
    ''' 211 slots indexed 0 to 210; slot 202 supplies the folder, prefix and day count for
    ''' SubOK_FIle_Delete.
    ''' </summary>
    Public gudt項目Data(210) As 項目Data
    Public gudt帳票ヘッダー項目Data(4) As 帳票ヘッダー項目


    Public gcntFP As New cntFkeyPanel.cntFkeyPanel  'Fkeyパネル

    ''' <summary>
    ''' Each array has 81 slots, indexed 0 to 80, and starts with every element Nothing until
    ''' controls are assigned.
    ''' </summary>
    Public glblM(80) As Label
    Public gChkT(80) As CheckBox
    Public gtxtC(80) As NnsTextBox.NnsTextBox
    Public gchkM(80) As CheckBox


    ''' <summary>
    ''' The read, OK and NG files each have a lock flag, a stream and a name declared together;
    ''' because the streams are module-level, an opened stream stays open until it is closed
    ''' explicitly.
    ''' </summary>
    Public gblnRead_File_Lock As Boolean
    Public gblnOK_File_Lock As Boolean
    Public gblnNG_File_Lock As Boolean

    Public Fs_READ As FileStream
    Public Fs_OK As FileStream
    Public Fs_NG As FileStream

    Public gstrReadFile As String               ''INファイル名
    Public gstrOKFile As String                 ''OKファイル名
    Public gstrNGFile As String                 ''NGファイル名
    Public gintWriteLine As Integer
    Public gintGYO As Integer
    Public gintBack_TENPO As Integer
    Public gintBack_KUBN As Integer
    Public gintBack_DENP As Integer

    Public gintData_TENPO As Integer
    Public gintData_KUBN As Integer
    Public gintData_DENP As Integer

    ''' <summary>
    ''' Deletes files named prefix_yyyyMMdd.csv whose embedded date is earlier than today minus the
    ''' configured number of days.
    ''' </summary>
    Public Sub SubOK_FIle_Delete()

        Dim intDate As Integer
        Dim intFileDate As Integer
        Dim filenameDir As String = gudt項目Data(202).strDummy
        Dim filename As String = gudt項目Data(202).strName

        Dim filePath As String
        ' Format yields a yyyyMMdd string that is implicitly converted to Integer; fixed-width
        ' year, month and day keep numeric order equal to date order. With intFlag 0 the cutoff is
        ' today, so only files stamped before today are removed; a negative intFlag moves the
        ' cutoff into the future.
        intDate = Format(Now.AddDays(gudt項目Data(202).intFlag * -1), "yyyyMMdd")

        ' GetFiles throws if the folder is empty or does not exist; the pattern requires an
        ' underscore directly after the prefix.
        For Each filePath In System.IO.Directory.GetFiles(filenameDir, filename & "_*.csv")

            ' Stripping needs a folder with no trailing separator: for folder D and prefix OK,
            ' "D\OK_yyyyMMdd.csv" reduces to "yyyyMMdd". With a trailing separator, "\OK_" no
            ' longer matches and the conversion fails. Replace is also case-sensitive, so the
            ' prefix must match the case of the names GetFiles returns.
            intFileDate = Replace(Replace(Replace(filePath, filenameDir, ""), IO.Path.DirectorySeparatorChar & filename & "_", ""), ".csv", "")
            ' Strict less-than: a file stamped exactly on the cutoff day is kept. A non-numeric
            ' date part makes the Integer conversion above throw, and the remaining files are then
            ' left unchecked.
            If intFileDate < intDate Then
                System.IO.File.Delete(filePath)
            End If
        Next filePath

    End Sub

End Module
