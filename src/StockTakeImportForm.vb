' Imports a CSV file row by row. Each mapped column is checked against a comma-separated screen
' definition loaded from XML, and accepted rows are written through gobjTNATZ in batches grouped
' by slip. The source lines are then copied into an OK file and an error file. Load gives one
' shared database connection and gobjCommDB to every master object, and Shown reads the definition
' into gudt項目Data, builds keyed master DataTables and can run read and execute unattended. F10
' (FncCSV読込処理) fills gudtTNATZ with one record per data line and an error code of 0, 1 or 9. F12
' (Fnc実行処理) must come after it, because it walks the same array by index and then releases the
' file locks the read took; module globals carry all state between the steps, including the
' streams, counters and Fkey flags.
Imports System.IO

Public Class StockTakeImportForm

#Region "変数宣言"
    ''' <summary>
    ''' True only when Load opened the connection itself; FormClosed closes the connection only in
    ''' that case, so a connection that was already open in mcnnMate stays open for whoever opened
    ''' it.
    ''' </summary>
    Dim mblnDBOpen As Boolean           'DB OPEN FLAG  TRUE: DBOPEN FLAG FALSE: DBCLOSE FLAG
    Dim mstrCommand As String           ' Command行 起動パラメータ名

    ''' <summary>
    ''' Wanted enable state of function keys 1 to 24; the loops never touch index 0. Screens change
    ''' these flags, and they reach the panel only when subFkey_Function copies them into CntFP.
    ''' </summary>
    Dim Fkey(24) As Boolean
    ''' <summary>
    ''' While True, subTANTO_Get skips its staff code check entirely. It is set before the master
    ''' form opens and cleared at the end of every subTANTO_Get, so it lasts for one call.
    ''' </summary>
    Dim mblnChk_Cancel As Boolean         'F10 Cancel Key
    ''' <summary>
    ''' Set True at the start of every subTANTO_Get and cleared only by subTANTO_OK, so it stays
    ''' True after any staff check that did not end in acceptance.
    ''' </summary>
    Dim mblnERR_On As Boolean        '担当者エラーデータあり
    Dim mblnFButton_On As Boolean   'Fkey Down
    Dim mconCONTROL As New System.Windows.Forms.Control       'Current Foreceコントロール
    Dim mlbl処理区分 As New System.Windows.Forms.Label
    Dim mintBumon As Integer
    ''' <summary>
    ''' Rounding type read from the company's system record in Load, or 0 when that record is not
    ''' found; it is passed to gobj共通TAX as mintInType for every tax conversion.
    ''' </summary>
    Dim mintHasu As Integer

    '****************************************************************************
    '***** Xmlデータ設定
    Structure XmlData                    ' 宣言
        ''' <summary>
        ''' Every field holds one definition row as comma-separated text. Field 0 is a dummy or a
        ''' folder and field 1 a name, followed by Flag, column, Check, Numeric, Zero, Byte and
        ''' NULL, as the Xml名称 row labels them; subXml_to_項目Data splits each row into gudt項目Data.
        ''' </summary>
        Public Xml名称 As String                        '   '001
        Public Xmlタイトル As String                        '   '002
        Public Xml種別 As String                       '002
        Public Xmlヘダー As String                    '003
        Public Xml店舗 As String               '004
        Public Xml端末 As String               '005
        Public Xml伝票番号 As String               '006
        Public Xml区分 As String               '007
        Public Xml行番号 As String               '008
        Public Xml棚卸日付 As String               '009
        Public Xml棚卸時間 As String               '010
        Public Xml棚番号 As String               '011
        Public Xml担当者 As String               '012
        Public Xml仕入先 As String               '013
        Public Xmlメーカー As String               '014
        Public Xml部門 As String               '014
        Public Xml商品 As String               '014
        Public Xml委託 As String               '015
        Public Xml税区分 As String               '015
        Public Xml数量 As String               '016
        Public Xml原価 As String               '017
        Public Xml原価S As String                         '018
        Public Xml売価 As String                       '019
        Public Xml売価S As String                        '020
        Public Xml原価合計 As String             '021
        Public Xml原価合計S As String             '022
        Public Xml売価合計 As String             '023
        Public Xml売価合計S As String             '024
        Public Xmlデータ作成 As String             '015
        Public Xmlデータエラー As String             '016
        Public Xml品番 As String             '016
        Public Xmlカラー As String             '016
        Public Xmlサイズ As String             '016
        Public Xml季節 As String             '016
        Public Xmlカラー名称 As String             '016
        Public Xmlサイズ名称 As String             '016
        ''' <summary>
        ''' For the three file rows, field 0 is the folder and field 1 the file name. Shown joins
        ''' them into gstrReadFile, into gstrOKFile with _yyyyMMdd.csv appended, and into gstrNGFile
        ''' with .csv appended.
        ''' </summary>
        Public Xml読込ファイル As String
        Public Xml正常ファイル As String
        Public Xmlエラーファイル As String
        ''' <summary>
        ''' Split on commas into report header names 1 to 30; field 0 is skipped, so the row must
        ''' split into at least 31 parts or the conversion throws.
        ''' </summary>
        Public Xml帳票ヘッダーA As String
        Public Xmlプリンター As String
    End Structure

    '****************************************************************************
    '***** XML 画面定義
    Public mXml画面定義 As XmlData
    ''' <summary>
    ''' A relative path that subXml_画面定義_Read appends to either the system directory or the
    ''' application start path.
    ''' </summary>
    Public mstr画面定義_File As String = "\INI\H0791QF_棚卸CSV取込.xml"    'ＸＭＬファイル画面定義
    Public mstrXml画面定義_File As String                               'ＸＭＬファイル画面定義
    ''' <summary>
    ''' The same encoding object is used to read the definition file and to write its defaults, so
    ''' both sides agree on the byte encoding.
    ''' </summary>
    Public Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS") 'Shift-JISで書き込む
    ''' <summary>
    ''' XmlSerializer maps the public fields of XmlData to XML elements of the same names, so
    ''' renaming a field makes existing definition files stop filling it.
    ''' </summary>
    Public serializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(XmlData)) 'XMLファイルへの書き込み

#End Region
    ''' <summary>
    ''' Runs before Shown. It starts common processing, opens or adopts the database connection,
    ''' hands the connection and gobjCommDB to every master object, and copies the initial settings
    ''' into globals; if either of the first two steps fails, End stops the whole process at once.
    ''' </summary>
    Private Sub mFrmH0791QF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gstrVER = "Ver " & Me.ProductVersion                    'バーションセット
        gstrAPL_PATH = Application.StartupPath
        'DB接続
        gobjCommDB.mstrPATH = gstrAPL_PATH
        If gobjCommDB.pfc共通開始(Nothing) = False Then
            MsgBox("プログラム開始できませんでした。強制終了いたします。")
            End
        End If
        ' If mcnnMate is already open, it is adopted as it is and recorded as not owned, so
        ' FormClosed will leave it open.
        If mcnnMate.State = ConnectionState.Closed Then
            If gobjCommDB.pfcDBOpen() = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                End
            End If
            mcnnMate = gobjCommDB.mcnnMate
            mblnDBOpen = True
        Else
            gobjCommDB.mcnnMate = mcnnMate
            mblnDBOpen = False
        End If
        ' Every master object and the store picker form share this one connection and gobjCommDB;
        ' the lookups made during read and execute depend on this wiring having run first.
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mcnnMate = gobjCommDB.mcnnMate
        gobjHinban.mcnnMate = gobjCommDB.mcnnMate
        gobjSname.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mcnnMate = gobjCommDB.mcnnMate
        gobjTaxMF.mcnnMate = gobjCommDB.mcnnMate
        gFrm店舗選択.mcnnMate = gobjCommDB.mcnnMate
        gobjTNATZ.mcnnMate = gobjCommDB.mcnnMate
        gobjTenpo.mobjcommDB = gobjCommDB
        gobjBumon.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB
        gobjSiire.mobjcommDB = gobjCommDB
        gobjSystm.mobjcommDB = gobjCommDB
        gobjMaker.mobjcommDB = gobjCommDB
        gobjClass.mobjcommDB = gobjCommDB
        gobjHinban.mobjcommDB = gobjCommDB
        gobjSname.mobjcommDB = gobjCommDB
        gobjSyohn.mobjcommDB = gobjCommDB
        gobjTaxMF.mobjcommDB = gobjCommDB
        gFrm店舗選択.gobjcommDB = gobjCommDB
        gobjTNATZ.mobjcommDB = gobjCommDB
        ' The start date and time of this run come from pfcGetSysdate through gobjCommDB, not from
        ' the local clock.
        gobjCommDB.pfcGetSysdate()
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        ' The settings are copied into globals once. FormClosed writes back only the staff code,
        ' its level and the two last-used CSV paths; changes to the other globals are not saved.
        gintIni会社 = gobjCommDB.Xml初期設定.Xml会社       '会社コード
        gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗       '初期設定店舗　入力初期値
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称       '店舗名　ヘッダー店舗名称表示
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称           'ヘッダー端末名称表示
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者            '初期設定担当者　入力初期値
        gintInt複数起動 = gobjCommDB.Xml初期設定.Xml複数起動           '複数起動      入力初期値
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル
        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = gobjCommDB.Xml初期設定.XmlCSV_READ_Last
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last
        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG
        gintIni端末Level = gobjCommDB.Xml初期設定.Xml端末Level
        gintIni担当Level = gobjCommDB.Xml初期設定.Xml担当Level
        gintIniメンテMode = gobjCommDB.Xml初期設定.XmlメンテMode
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック
        gintIniSuperPassWord = gobjCommDB.Xml初期設定.XmlSuperPassWord
        gintIniPrintNo = gobjCommDB.Xml初期設定.XmlPrintNo
        gintIni検索 = gobjCommDB.Xml初期設定.Xml検索
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗
        gstrIniプリンター = gobjCommDB.Xml初期設定.Xmlプリンター
        gintIni週開始曜日 = gobjCommDB.Xml初期設定.Xml週開始曜日
        gintIni下代表示 = gobjCommDB.Xml初期設定.Xml下代表示
        gintIniTotalPage = gobjCommDB.Xml初期設定.XmlTotalPage

        '会社設定
        mintHasu = 0
        ' The company record supplies the rounding type and gintTADENGYO. When the record is found
        ' with gintTADENGYO 0, the value becomes 100, which is the batch size FncWrite_Item_main
        ' flushes at.
        With gobjSystm
            Call .subシステム_Clear_All()      'クリア
            .mudtSYSTM(0).mintKAISYA = gintIni会社      '会社コード
            If .fncシステム_get() Then                          '取得出来た場合
                mintHasu = .mudtSYSTM(0).mintHASU
                gintTADENGYO = .mudtSYSTM(0).mintTADENGYO
                If gintTADENGYO = 0 Then
                    gintTADENGYO = 100
                End If
            End If
        End With
        ' mintSyohnTenpoLock defaults to 0 and takes VALUE1 of the other-name record with main 999
        ' and sub 40 only when that record is found.
        gobjSyohn.mintSyohnTenpoLock = 0
        With gobjSname
            .mudtSNAME(0).mintKAISYA = gintIni会社  '会社コード
            .mudtSNAME(0).mintMAIN = 999    '区分Main
            .mudtSNAME(0).mlngSUB = 40       '区分SUB
            If .fncその他名_get() Then  '取得出来た場合
                gobjSyohn.mintSyohnTenpoLock = .mudtSNAME(0).mdecVALUE1
            End If
        End With

    End Sub

    ''' <summary>
    ''' Runs once the form is visible. It loads the screen definition, builds the three file paths,
    ''' sets up the header and key panels, confirms a staff code and builds the master lookup
    ''' tables; in auto mode it then runs read and execute and closes the form.
    ''' </summary>
    Private Sub FrmH0791QF_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

#Region "初期処理"
        Dim intI As Integer
        ' Clears the flags 0 to 80 of gobjSyohn.mbln有効, so that array needs at least 81 elements.
        For intI = 0 To 80
            gobjSyohn.mbln有効(intI) = False
        Next

        ' The raw command line is stored before the definition is read, because subXml_to_項目Data
        ' splits mstrCommand to decide on auto mode.
        mstrCommand = Command()
        subXml_画面定義_Read()      '画面定義レード
        ' A definition that can't be read has closed the form, and the shared objects with it.
        If Me.IsDisposed Then Exit Sub

        ' Items 201 to 203 exist only after the definition has been parsed. Because the OK file
        ' name carries the current date, each day's run appends to a different OK file, while the
        ' read and error file names stay fixed.
        gstrReadFile = gudt項目Data(201).strDummy + "\" + gudt項目Data(201).strName
        gstrOKFile = gudt項目Data(202).strDummy & "\" & gudt項目Data(202).strName & "_" & Format(Now, "yyyyMMdd") & ".csv"
        gstrNGFile = gudt項目Data(203).strDummy + "\" + gudt項目Data(203).strName + ".csv"
#End Region

#Region "ファンクションキ設定処理"
        '初期処理
        Me.CntHP.mcntHP_Init()           'ヘッドパネル
        Me.CntFP.mcntFP_Init()           'Ｆキーパネル
#Region "ヘッド設定処理"
        '**************
        Me.Text = " "

        ' Header slots 0 to 8 are filled by index. Slot 9 is filled later with the staff name by
        ' subTANTO_OK, or with the not-registered text by subTANTO_Get.
        Me.CntHP.mcntHP_NAME(0) = gHeaderTitle       '000 ヘッダータイトル
        Me.CntHP.mcntHP_NAME(1) = gstrPGMID          '001 ＰＧＭ−ＩＤ
        Me.CntHP.mcntHP_NAME(2) = gstrVER            '002 
        Me.CntHP.mcntHP_NAME(3) = "店舗番号:"        '003 
        Me.CntHP.mcntHP_NAME(4) = Format(gintIni店舗, "####0")  '店舗番号
        Me.CntHP.mcntHP_NAME(5) = "端末番号:"        '003 
        Me.CntHP.mcntHP_NAME(6) = Format(gintIni端末, "####0")  '端末番号
        Me.CntHP.mcntHP_NAME(7) = "担当者:"              '005
        Me.CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0") '担当者
        Me.CntHP.mcntHP_Disp()                 'ヘッダー再表示

        '**************
#End Region

#Region "Fキー設定処理"
        '**************
        Me.CntFP.mcntFPintF_FUNC(0) = True

        ' Each key gets an enable flag, a key label, a button caption and two colours. These
        ' enable flags are only a starting point, because sub画面初期化 below sets the working state
        ' through Fkey.
        Me.CntFP.mcntFPintF_FUNC(C_終了) = True                       'F1 終了キー設定
        Me.CntFP.mcntFPstrL_NAME(C_終了) = "F1"                      'F1 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_終了) = "終了"                    'F1 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_終了) = System.Drawing.Color.LightCoral
        Me.CntFP.mcntFPcolFColor(C_終了) = System.Drawing.Color.Black

        Me.CntFP.mcntFPintF_FUNC(C_中止) = True                       'F3 中止キー設定
        Me.CntFP.mcntFPstrL_NAME(C_中止) = "F3"                      'F3 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_中止) = "中止"                    'F3 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_中止) = System.Drawing.Color.LightPink
        Me.CntFP.mcntFPcolFColor(C_中止) = System.Drawing.Color.Red

        Me.CntFP.mcntFPintF_FUNC(C_表示) = True                       'F5 キー設定
        Me.CntFP.mcntFPstrL_NAME(C_表示) = "F5"                      'F5 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_表示) = "ｴﾗｰ表示"                    'F5 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_表示) = gcolBフリー
        Me.CntFP.mcntFPcolFColor(C_表示) = gcolFフリー

        Me.CntFP.mcntFPintF_FUNC(C_印字) = True                       'F6 キー設定
        Me.CntFP.mcntFPstrL_NAME(C_印字) = "F6"                      'F6 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_印字) = "ｴﾗｰ印字"                    'F6 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_印字) = gcolB新規
        Me.CntFP.mcntFPcolFColor(C_印字) = gcolF新規

        Me.CntFP.mcntFPintF_FUNC(C_ＰＤＦ) = True                       'F7 キー設定
        Me.CntFP.mcntFPstrL_NAME(C_ＰＤＦ) = "F7"                      'F7 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_ＰＤＦ) = "ｴﾗｰＰＤＦ"                    'F7 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_ＰＤＦ) = gcolB変更
        Me.CntFP.mcntFPcolFColor(C_ＰＤＦ) = gcolF変更

        Me.CntFP.mcntFPintF_FUNC(C_ＣＳＶ) = True                       'F8 キー設定
        Me.CntFP.mcntFPstrL_NAME(C_ＣＳＶ) = "F8"                      'F8 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_ＣＳＶ) = "ｴﾗｰCSV"                    'F8 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_ＣＳＶ) = gcolB削除
        Me.CntFP.mcntFPcolFColor(C_ＣＳＶ) = gcolF削除

        Me.CntFP.mcntFPintF_FUNC(C_確認) = True                       'F9 キー設定
        Me.CntFP.mcntFPstrL_NAME(C_確認) = "F9"                      'F9 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_確認) = "定義確認"                    'F9 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_確認) = gcolB印字
        Me.CntFP.mcntFPcolFColor(C_確認) = gcolF印字

        Me.CntFP.mcntFPintF_FUNC(C_読込) = True                     'F10　キー設定
        Me.CntFP.mcntFPstrL_NAME(C_読込) = "F10"                    'F10 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_読込) = "読込"                   'F10 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_読込) = System.Drawing.Color.LightGray
        Me.CntFP.mcntFPcolFColor(C_読込) = System.Drawing.Color.Black

        Me.CntFP.mcntFPintF_FUNC(C_検索) = False                     'F11 キー設定
        Me.CntFP.mcntFPstrL_NAME(C_検索) = "F11"                    'F11 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_検索) = "検索"                   'F11 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_検索) = System.Drawing.Color.LightGray
        Me.CntFP.mcntFPcolFColor(C_検索) = System.Drawing.Color.Black

        Me.CntFP.mcntFPintF_FUNC(C_実行) = True                       'F12 設定
        Me.CntFP.mcntFPstrL_NAME(C_実行) = "F12"                   'F12 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_実行) = "実行"          'F12 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_実行) = System.Drawing.Color.WhiteSmoke
        Me.CntFP.mcntFPcolFColor(C_実行) = System.Drawing.Color.DarkGreen

        ' C_担当, C_変更 and C_設定 carry the labels F1, F9 and F5 with a trailing space. KeyDown
        ' switches the panel to layout 2 while Shift is down, and KeyUp switches it back to layout
        ' 1.
        Me.CntFP.mcntFPintF_FUNC(C_担当) = True                       'SHIFT+F1 設定
        Me.CntFP.mcntFPstrL_NAME(C_担当) = "F1 "                   'SHIFT+F1 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_担当) = "担当者"                'SHIFT+F1 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_担当) = System.Drawing.Color.LightGray
        Me.CntFP.mcntFPcolFColor(C_担当) = System.Drawing.Color.Black

        Me.CntFP.mcntFPintF_FUNC(C_変更) = True                       'SHIFT+F9 設定
        Me.CntFP.mcntFPstrL_NAME(C_変更) = "F9 "                    'SHIFT+F9 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_変更) = "定義変更"               'SHIFT+F9 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_変更) = System.Drawing.Color.LightPink
        Me.CntFP.mcntFPcolFColor(C_変更) = System.Drawing.Color.Red

        Me.CntFP.mcntFPintF_FUNC(C_設定) = True                       'SHIFT+F5 設定
        Me.CntFP.mcntFPstrL_NAME(C_設定) = "F5 "                   'SHIFT+F5 キー名称
        Me.CntFP.mcntFPstrB_NAME(C_設定) = "設定"                'SHIFT+F5 ボタン名称
        Me.CntFP.mcntFPcolBColor(C_設定) = System.Drawing.Color.LightGray
        Me.CntFP.mcntFPcolFColor(C_設定) = System.Drawing.Color.Black

        '************************************
        For intI = 1 To 24
            ' Fkey is seeded from the panel's flags, so that subFkey_Function, which copies Fkey
            ' back into the panel, starts from the same state.
            Fkey(intI) = Me.CntFP.mcntFPintF_FUNC(intI) 'Fkeyセット
        Next

        Me.CntFP.cntsubFP_Disp(1)           'Ｆキー表示

        '***************************
#End Region

#Region "フォーム初期セット処理"
        ' Must run after the file paths above are set, since it shows them and checks whether the
        ' error file exists; it also resets Fkey to the idle state.
        Call sub画面初期化()
        Call SubOK_FIle_Delete()
        mblnChk_Cancel = False                  'Cancelキー　動作しない
        ' Checks the staff code from the settings without asking for a password; an unknown code
        ' opens the master form for a staff pick.
        Call subTANTO_Get(False)                '初期設定担当者ＷＲＯＮＧ時の処理
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")                    '担当者表示
        ' Repeats the staff check while header slot 8 holds 0 or less, so the form does not
        ' continue with staff 0; the loop ends only after subTANTO_OK or a pick puts a positive
        ' code there.
        Do While CLng(CntHP.mcntHP_NAME(8)) <= 0
            Call subTANTO_Get(False)                '初期設定担当者ＷＲＯＮＧ時の処理
        Loop
        CntHP.mcntHP_Disp()                 'ヘッダー再表示
#End Region

#End Region

        ' Builds the keyed DataTables that the master checks search. It must run before any read,
        ' because DataRowCollection.Find needs the primary keys set by these builders.
        SubDataTable_set()      'データーテーブル設定

#Region "自動処理"
        ' Auto mode (first command-line field exactly 1) runs read and then execute, logs each
        ' stage, and closes the form whatever the result. FncFile_Check and Fnc実行処理_Main log their
        ' outcomes instead of showing boxes in this mode.
        If gblnAutoRun Then
            gobjCommDB.psbログ出力("自動実行開始しました。")
            If FncCSV読込処理() Then
                If Fnc実行処理() Then
                Else
                    gobjCommDB.psbログ出力ERR_LOG(gstrPGMID, "実行処理失敗しました。", Nothing)
                End If
            Else
                gobjCommDB.psbログ出力ERR_LOG(gstrPGMID, "読込処理失敗しました。", Nothing)
            End If
            gobjCommDB.psbログ出力("自動実行終了しました。")
            Me.Close()
        End If
#End Region
    End Sub

    ''' <summary>
    ''' Copies Fkey into the panel's enable flags and redraws layout 1; a change to Fkey has no
    ''' visible effect until this runs.
    ''' </summary>
    Private Sub subFkey_Function()                              'Ｆキー　ファンクション（使用不可・可）
        Dim intI As Integer
        For intI = 1 To 24
            Me.CntFP.mcntFPintF_FUNC(intI) = Fkey(intI) 'Ｆkey 使用チェック
        Next
        Me.CntFP.cntsubFP_Disp(1)           'Ｆキー表示
    End Sub

    ''' <summary>
    ''' Records whichever control is active at the moment a text box is left, in mconCONTROL.
    ''' </summary>
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        mconCONTROL = Me.ActiveControl
    End Sub

    ''' <summary>
    ''' Shift switches the key panel to its second layout, and F1 to F24 are handed to the panel by
    ''' number through cntFkey_Down_Chk; Home returns without further action.
    ''' </summary>
    Private Sub FrmH0791QF_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

#Region "SHIFT KEY"    ' SHIFT KEY DOWN 時の処理
        If e.KeyCode = Keys.ShiftKey Then
            Me.CntFP.cntsubFP_Disp(2)
            Exit Sub
        End If
#End Region

#Region "FUNCTION KEY"    ' FUNCTION KEY DOWN 時の処理
        ' F1 to F24 are numbered 1 to 24.
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
            Exit Sub
        End If
#End Region

#Region "HOME KEY"    ' HOME 時の処理
        If e.KeyCode = Keys.Home Then
            Exit Sub
        End If
#End Region

    End Sub

    Private Sub subForcus実行(ByVal intTabIndex As Integer)

    End Sub

    ''' <summary>
    ''' Releasing Shift restores panel layout 1. Every key-up, not only Shift, is marked handled.
    ''' </summary>
    Private Sub FrmH0791QF_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.ShiftKey Then
            Me.CntFP.cntsubFP_Disp(1)           'Ｆキー表示
        End If
        e.Handled = True
    End Sub

    '========================
    '  Ｆキー マウスイベント
    '========================
    Private Sub CntFP_cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer) Handles CntFP.cntFkey_Mouse

    End Sub
    ''' <summary>
    ''' Dispatches a panel key number, compared with the C_ constants, to its action. Several cases
    ''' change Fkey and then call subFkey_Function, so that the key states match the step the user
    ''' has reached.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Select Case e
            Case C_終了
                Me.Close()
            Case C_中止  'F3
                ' An abort resets the screen, which also releases any file locks held since the
                ' last read.
                sub画面初期化()
            Case C_表示  'F5   エラー表示
                Dim frmResult As mFrmRptPrint = New mFrmRptPrint
                ' gintPrintType is a global that mFrmRptPrint depends on: 1 here, 2 for F6 and 3
                ' for F7. It must be set before ShowDialog.
                gintPrintType = 1
                frmResult.ShowDialog()
                frmResult = Nothing
            Case C_印字 'F6　  エラー印字
                Dim frmResult As mFrmRptPrint = New mFrmRptPrint
                gintPrintType = 2
                With gobjCommDB
                    ' Message 24 is shown before the report form and message 25 after it.
                    ' CntFP.Refresh paints the first message before the modal form blocks the
                    ' screen.
                    If .FncGET_MSG(24, 24) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With

                Me.CntFP.cntsubFP_Disp(5)                '共通メッセージ
                Call CntFP.Refresh()

                frmResult.ShowDialog()
                frmResult = Nothing

                '*****************************************************
                With gobjCommDB
                    If .FncGET_MSG(25, 25) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                Me.CntFP.cntsubFP_Disp(5)                '共通メッセージ
                '*****************************************************
            Case C_ＰＤＦ 'F7　  エラーPDF
                Dim frmResult As New mFrmRptPrint

                With gobjCommDB
                    If .FncGET_MSG(28, 28) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                Me.CntFP.cntsubFP_Disp(5)                '共通メッセージ

                ' The report form opens with type 3 only when subPDFFile_Out returns status 0; any
                ' other status leaves only the message that subPDFFile_Out showed.
                If subPDFFile_Out() = 0 Then
                    gintPrintType = 3
                    frmResult.ShowDialog()
                    frmResult = Nothing
                End If
            Case C_ＣＳＶ 'F8　  エラーCSV
                subＣＳＶ書出処理()         'ＣＳＶファイル出力
            Case C_確認  '定義確認
                ' gblnRead_only True opens the definition form for viewing only; C_変更 opens the
                ' same form with it False.
                Dim frmChange As FrmH0791QF_変更 = New FrmH0791QF_変更
                frmChange.gblnRead_only = True
                frmChange.ShowDialog()
                frmChange = Nothing
                Call Me.CntFP.cntsubFP_Disp(1)           'Ｆキー表示
            Case C_読込 '読込
                ' A failed read resets the screen, which releases any locks still held. A
                ' successful one shows the three counts and switches the keys to the after-read
                ' state.
                If FncCSV読込処理() = False Then
                    Call sub画面初期化()
                Else
                    '*****************
                    lblOK_Co.Text = Format(gintOK_Co, "#0")
                    lblOKNG_Co.Text = Format(gintOKNG_Co, "#0")
                    lblNG_CO.Text = Format(gintNG_Co, "#0")

                    Fkey(C_終了) = True
                    Fkey(C_中止) = True
                    ' The error output keys are enabled only when at least one row is 処理エラー or
                    ' 未処理エラー. Example: counts of 10, 0 and 0 leave F5 to F8 disabled.
                    If gintOKNG_Co + gintNG_Co = 0 Then
                        Fkey(C_表示) = False
                        Fkey(C_印字) = False
                        Fkey(C_ＰＤＦ) = False
                        Fkey(C_ＣＳＶ) = False
                    Else
                        Fkey(C_表示) = True
                        Fkey(C_印字) = True
                        Fkey(C_ＰＤＦ) = True
                        Fkey(C_ＣＳＶ) = True
                    End If
                    ' Read, definition view, search, staff, settings and definition change stay
                    ' disabled until a reset, so the loaded gudtTNATZ cannot be replaced or
                    ' re-read from the keys before execute.
                    Fkey(C_読込) = False
                    Fkey(C_確認) = False
                    Fkey(C_検索) = False
                    ' Execute needs at least one row with code 0 or 1, because those are the only
                    ' codes Fnc実行処理_Main writes.
                    If gintOK_Co + gintOKNG_Co = 0 Then
                        Fkey(C_実行) = False
                    Else
                        Fkey(C_実行) = True
                    End If
                    Fkey(C_担当) = False
                    Fkey(C_変更) = False    '定義変更
                    Fkey(C_設定) = False
                    Call subFkey_Function()
                    Call Me.CntFP.cntsubFP_Focus(C_実行)
                End If
            Case C_検索 '検索
                ' Search only sets gstrReadFile and the text box, so the next read uses the new
                ' file. A search that does not return True resets the screen instead.
                If FncCSV検索処理() = False Then
                    Call sub画面初期化()
                Else
                    txtRead_File.Text = gstrCSV_File_Name
                    gstrReadFile = gstrCSV_File_Name
                End If
            Case C_実行
                ' Execute's result is ignored here, because Fnc実行処理 and Fnc実行処理_Main report the
                ' outcome and turn C_実行 off themselves.
                Fnc実行処理()
            Case C_担当 '担当者
                ' Cancel mode makes any subTANTO_Get call that runs before a confirmed pick skip
                ' its check.
                mblnChk_Cancel = True
                Call subHome_Key_Down(0)
            Case C_設定 '設定

                Dim frmSetting As FrmH0791QF_設定 = New FrmH0791QF_設定
                frmSetting.ShowDialog()
                frmSetting = Nothing
                Call Me.CntFP.cntsubFP_Disp(1)           'Ｆキー表示
            Case C_変更 '定義変更
                ' All 41 fields of mXml画面定義 are copied one by one, so the change form starts from
                ' the definition this form loaded.
                Dim frmChange As New FrmH0791QF_変更
                frmChange.mXml画面定義.Xml名称 = mXml画面定義.Xml名称
                frmChange.mXml画面定義.Xmlタイトル = mXml画面定義.Xmlタイトル
                frmChange.mXml画面定義.Xml種別 = mXml画面定義.Xml種別
                frmChange.mXml画面定義.Xmlヘダー = mXml画面定義.Xmlヘダー
                frmChange.mXml画面定義.Xml店舗 = mXml画面定義.Xml店舗
                frmChange.mXml画面定義.Xml端末 = mXml画面定義.Xml端末
                frmChange.mXml画面定義.Xml伝票番号 = mXml画面定義.Xml伝票番号
                frmChange.mXml画面定義.Xml区分 = mXml画面定義.Xml区分
                frmChange.mXml画面定義.Xml行番号 = mXml画面定義.Xml行番号
                frmChange.mXml画面定義.Xml棚卸日付 = mXml画面定義.Xml棚卸日付
                frmChange.mXml画面定義.Xml棚卸時間 = mXml画面定義.Xml棚卸時間
                frmChange.mXml画面定義.Xml棚番号 = mXml画面定義.Xml棚番号
                frmChange.mXml画面定義.Xml担当者 = mXml画面定義.Xml担当者
                frmChange.mXml画面定義.Xml仕入先 = mXml画面定義.Xml仕入先
                frmChange.mXml画面定義.Xmlメーカー = mXml画面定義.Xmlメーカー
                frmChange.mXml画面定義.Xml部門 = mXml画面定義.Xml部門
                frmChange.mXml画面定義.Xml商品 = mXml画面定義.Xml商品
                frmChange.mXml画面定義.Xml委託 = mXml画面定義.Xml委託
                frmChange.mXml画面定義.Xml税区分 = mXml画面定義.Xml税区分
                frmChange.mXml画面定義.Xml数量 = mXml画面定義.Xml数量
                frmChange.mXml画面定義.Xml原価 = mXml画面定義.Xml原価
                frmChange.mXml画面定義.Xml原価S = mXml画面定義.Xml原価S
                frmChange.mXml画面定義.Xml売価 = mXml画面定義.Xml売価
                frmChange.mXml画面定義.Xml売価S = mXml画面定義.Xml売価S
                frmChange.mXml画面定義.Xml原価合計 = mXml画面定義.Xml原価合計
                frmChange.mXml画面定義.Xml原価合計S = mXml画面定義.Xml原価合計S
                frmChange.mXml画面定義.Xml売価合計 = mXml画面定義.Xml売価合計
                frmChange.mXml画面定義.Xml売価合計S = mXml画面定義.Xml売価合計S
                frmChange.mXml画面定義.Xmlデータ作成 = mXml画面定義.Xmlデータ作成
                frmChange.mXml画面定義.Xmlデータエラー = mXml画面定義.Xmlデータエラー
                frmChange.mXml画面定義.Xml品番 = mXml画面定義.Xml品番
                frmChange.mXml画面定義.Xmlカラー = mXml画面定義.Xmlカラー
                frmChange.mXml画面定義.Xmlサイズ = mXml画面定義.Xmlサイズ
                frmChange.mXml画面定義.Xml季節 = mXml画面定義.Xml季節
                frmChange.mXml画面定義.Xmlカラー名称 = mXml画面定義.Xmlカラー名称
                frmChange.mXml画面定義.Xmlサイズ名称 = mXml画面定義.Xmlサイズ名称

                frmChange.mXml画面定義.Xml読込ファイル = mXml画面定義.Xml読込ファイル
                frmChange.mXml画面定義.Xml正常ファイル = mXml画面定義.Xml正常ファイル
                frmChange.mXml画面定義.Xmlエラーファイル = mXml画面定義.Xmlエラーファイル
                frmChange.mXml画面定義.Xml帳票ヘッダーA = mXml画面定義.Xml帳票ヘッダーA
                frmChange.mXml画面定義.Xmlプリンター = mXml画面定義.Xmlプリンター

                frmChange.gblnRead_only = False

                frmChange.ShowDialog()
                ' A change reported through gblnSetFlag resets the screen: paths, counts, notes
                ' and key states.
                If frmChange.gblnSetFlag Then                                      'リスト更新フラグ（反映）
                    sub画面初期化()
                End If
                frmChange = Nothing
                Call Me.CntFP.cntsubFP_Disp(1)           'Ｆキー表示

        End Select
    End Sub

    Private Sub sub処理区分画面設定()

    End Sub

    ''' <summary>
    ''' Opens the master form for the master code in gudt項目Data(intTag).intColam. With intTag 0 that
    ''' code is the title row's column field, 14 in the default definition, which the Select below
    ''' handles as the staff master.
    ''' </summary>
    Private Sub subHome_Key_Down(ByVal intTag As Integer) '名称一覧表示
        Dim intMASTER As Integer    'マスター区分コード
        intMASTER = gudt項目Data(intTag).intColam
        Dim frmMaster As New frmMASTER_GET.mfrmMASTER_GET
        With frmMaster
            .mobjCmn = gobjCommDB
            .mcnnMate = gobjCommDB.mcnnMate
            .mblnInCond1_Flag = False
            .mstrInCond1_Name = ""
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = ""
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0
            .mintInMaster = intMASTER
            .mintInKaisya = gintIni会社
            mblnChk_Cancel = True
            If .mblnInCond1_Flag Then
                .Height = 500
                If .mblnInCond2_Flag Then
                    .Height = 525
                End If

            End If
            .ShowDialog()

            ' Only a confirmed pick changes anything. For master 14 the picked code goes into
            ' header slot 8 and is checked with the password step; master 25 has no action.
            If .mblnOutFlag = True Then                                 '取得戻り値ある。　IN CD・NAME   戻り値 CD・NAME
                Select Case .mintInMaster

                    Case 14
                        CntHP.mcntHP_NAME(8) = Format(.mlngOutCD, "0000")    '担当者
                        mblnChk_Cancel = False          'Cancelキー動作
                        ' blnCheck True asks for the password when the staff record has one,
                        ' unlike the startup check, which passes False.
                        Call subTANTO_Get(True)         'パスワードチェック有
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Call subFkey_Function()         'Fキー処理
                    Case 25
                End Select
            Else
                ' On a cancelled pick, only a call with intTag 0 redraws the key panel.
                If intTag = 0 Then
                    Call subFkey_Function()         'Fキー処理
                End If
            End If
        End With
        frmMaster = Nothing
    End Sub
    ''' <summary>
    ''' Checks the staff code in header slot 8 through gobjTanto. A known code with no password, or
    ''' with the right one, is accepted by subTANTO_OK. An unknown code, or a wrong password, shows
    ''' a note or message and reopens the master form, and a pick from there calls this method
    ''' again.
    ''' </summary>
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean) '対象担当者　任意
        Dim lngTANTO As Long        'INPUT担当者
        Dim blnRC As Boolean        'INPUT担当者
        mblnERR_On = True           'エラーデータあり
        If mblnChk_Cancel Then
            '次へ
        Else
            ' Header slot 8 holds text, so assigning it to a Long converts it, and text that is
            ' not numeric would throw here.
            lngTANTO = CntHP.mcntHP_NAME(8)
            gobjTanto.mintKAISYA = gintIni会社     '会社コード
            gobjTanto.mlngCD = lngTANTO         '担当者コード
            blnRC = gobjTanto.fncTANTO_Check()          '担当者　CODＥチェック
            If blnRC Then                                           '存在する場合
                If blnCheck = False Then
                    Call subTANTO_OK(lngTANTO)  '担当者 OK処理
                Else
                    ' A stored password of 0 means no password is asked, even when blnCheck is
                    ' True.
                    If gobjTanto.mintPassWord = 0 Then
                        Call subTANTO_OK(lngTANTO)  '担当者 OK処理
                    Else
                        Call gobjPassWord.ShowDialog()
                        If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                            Call subTANTO_OK(lngTANTO)  '担当者 OK処理
                        Else
                            MsgBox("パスワードが違います。担当者入力できません")
                            mblnERR_On = True       'エラーデータあり
                            Call subHome_Key_Down(0)
                        End If
                    End If
                End If
            Else                                 '存在しない場合
                CntHP.mcntHP_NAME(9) = "担当者未登録"          '担当者
                mblnERR_On = True       'エラーデータあり
                Call subHome_Key_Down(0)                                'リターン
            End If
        End If
        'データー表示
        CntHP.mcntHP_Disp()    '担当者再表示
        ' Cancel mode is cleared on every exit, so a True value affects only one call.
        mblnChk_Cancel = False  'Cancelキー動作
    End Sub


    ''' <summary>
    ''' Accepts a staff code: shows it padded to 5 digits with its name, and makes it and its level
    ''' the values that FormClosed saves. Example: 42 is shown as 00042.
    ''' </summary>
    Private Sub subTANTO_OK(ByVal lngTANTO As Long)
        Me.CntHP.mcntHP_NAME(8) = Format(lngTANTO, "00000")    '担当者
        Me.CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name
        glngIni担当者 = lngTANTO                     '初期設定担当者　入力初期値

        gintIni担当Level = gobjTanto.mintLevel                 '担当者Level'表示

        mblnERR_On = False  'エラーデータなし

    End Sub

    '===============
    '   CLOSE
    '===============
    Private Sub mFrmH0791QF_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
#Region "初期設定ＸＭＬ更新"
        '初期設定ダイアログ初期化
        gobjCommDB.Xml初期設定.Xml担当者 = Format(glngIni担当者, "00000")         '入力初期値
        gobjCommDB.Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0")           '初期設定担当者　入力初期値

        ' Only the last-used paths are saved back; subＣＳＶ書出処理 updates the write path after a
        ' successful export.
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast
        gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast = gstrIniCSV_READ_PATHLast

        ' Common end processing runs before the connection is closed and before gobjCommDB is
        ' cleared, because both steps reach the connection through gobjCommDB.
        gobjCommDB.psb共通終了()

        ' Closes the connection only when Load opened it, as recorded in mblnDBOpen.
        If mblnDBOpen = True Then
            gobjCommDB.mcnnMate.Close()
        End If


        '**************************************
        'オブジェクト解放
        '**************************************
        gobjCommDB = Nothing
        gobjTenpo = Nothing
        gobjBumon = Nothing
        gobjTanto = Nothing
        gobjSiire = Nothing
        gobjSystm = Nothing
        gobjMaker = Nothing
        gobjClass = Nothing
        gobjHinban = Nothing
        gobjSname = Nothing
        gobjSyohn = Nothing
        gobjTaxMF = Nothing
        gobjPassWord = Nothing
        gobjJan = Nothing
        gFrm店舗選択 = Nothing
        gobjTNATZ = Nothing

#End Region

    End Sub


    ''' <summary>
    ''' Gets a CSV file choice through pfcCSV_READ_Main, starting in the last-used folder when
    ''' gintIniCSV_READ_Last is 1. Status 0 returns True with the chosen name in gstrCSV_File_Name;
    ''' statuses 1 and 2 show messages 21 and 22 and return False; 3 returns False silently; any
    ''' other status keeps the initial True.
    ''' </summary>
    Private Function FncCSV検索処理() As Boolean
        Dim blnSTATUS As Boolean
        blnSTATUS = True
        With gobjCommDB
            .mstrCSV_Read_Title = Replace(Replace(gHeaderTitle, ChrW(&H3000), ""), " ", "") & "ＣＳＶ書出し"
            If gintIniCSV_READ_Last = 1 Then
                .mstrCSV_Read_Path = gstrIniCSV_READ_PATHLast
            Else
                .mstrCSV_Read_Path = gstrIniCSV_READ_PATH
            End If
            .mstrCSV_Read_File_Name = "*.CSV"
            .mstrCSV_Read_Name = "*.CSV"
            ' This second assignment of the title replaces the first, so it is the value in effect
            ' when pfcCSV_READ_Main runs.
            .mstrCSV_Read_Title = Replace(Replace(gHeaderTitle, ChrW(&H3000), ""), " ", "") & "_" & gstrPGMID & ".csv"
            .pfcCSV_READ_Main()
            Select Case .mintCSV_Read_Status
                Case 0
                    blnSTATUS = True
                    gstrCSV_File_Name = .mstrCSV_Read_File_Name
                Case 1
                    '----------------------------

                    With gobjCommDB
                        If .FncGET_MSG(21, 21) Then
                            CntFP.mcntFPstrMsg = .mstrMsg_1
                        End If
                        Me.CntFP.cntsubFP_Disp(5)
                    End With
                    '------------------------------------------------------
                    blnSTATUS = False
                Case 2
                    '----------------------------

                    With gobjCommDB
                        If .FncGET_MSG(22, 22) Then
                            CntFP.mcntFPstrMsg = .mstrMsg_1
                        End If
                        Me.CntFP.cntsubFP_Disp(5)
                    End With
                    '--------------------------------------------------
                    blnSTATUS = False
                Case 3
                    blnSTATUS = False
            End Select
        End With
        Return blnSTATUS
    End Function
    ''' <summary>
    ''' Exports the error rows to a CSV file chosen through pfcCSV_Write_Main. Status 0 writes the
    ''' title line, the header row and every error row, and after full success it remembers the
    ''' folder; the other statuses only show messages 21, 23 or 20.
    ''' </summary>
    Private Sub subＣＳＶ書出処理()    'ＣＳＶ書出し
        Dim intStatus As Integer

        With gobjCommDB
            If .FncGET_MSG(26, 26) Then
                CntFP.mcntFPstrMsg = .mstrMsg_1
            End If
        End With
        Me.CntFP.cntsubFP_Disp(5)
        gobjCommDB.mstrCSV_Write_Title = Replace(Replace(gHeaderTitle, ChrW(&H3000), ""), " ", "") & "ＣＳＶ書出し"
        ' gintIniCSV_WRITE_Last 1 starts in the last-used folder instead of the configured one.
        If gintIniCSV_WRITE_Last = 1 Then
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATHLast
        Else
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATH
        End If
        ' The default name is the header title with full-width (U+3000) and half-width spaces
        ' removed, followed by an underscore, gstrPGMID and .csv.
        gobjCommDB.mstrCSV_Write_Name = Replace(Replace(gHeaderTitle, ChrW(&H3000), ""), " ", "") & "_" & gstrPGMID & ".csv"
        gobjCommDB.mstrCSV_Write_Filter = "CSVファイル(*.csv)|*.CSV"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".CSV"
        gobjCommDB.pfcCSV_Write_Main()
        intStatus = gobjCommDB.mintCSV_Write_Status

        Select Case intStatus
            Case 0          '
                If fncCSV_Write_Head() Then
                    If fncCSV_Write_Item() Then
                        With gobjCommDB
                            If .FncGET_MSG(27, 27) Then
                                CntFP.mcntFPstrMsg = .mstrMsg_1
                            End If
                        End With
                        Me.CntFP.cntsubFP_Disp(5)
                        gstrIniCSV_WRITE_PATHLast = gobjCommDB.mstrCSV_Write_Path
                    End If
                End If
            Case 1
                '----------------------------

                With gobjCommDB
                    If .FncGET_MSG(21, 21) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                End With
                '------------------------------------------------------
            Case 2
                '----------------------------

                With gobjCommDB
                    If .FncGET_MSG(23, 23) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                End With
                '----------------------------------------------
            Case Else
                '----------------------------

                With gobjCommDB
                    If .FncGET_MSG(20, 20) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                End With
                '--------------------------------------------------
        End Select
    End Sub

    ''' <summary>
    ''' Writes the first line, the title with the program ID in brackets, passing False as the
    ''' second argument where every later line passes True. A failure shows message 20 and returns
    ''' False before the header row is written.
    ''' </summary>
    Private Function fncCSV_Write_Head() As Boolean
        Dim strData As String
        strData = Replace(Replace(gHeaderTitle, ChrW(&H3000), ""), " ", "") & "(" & gstrPGMID & ")" & vbNewLine
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, False, strData) Then
            If fncCSV_Write_Title() Then
                fncCSV_Write_Head = True
            Else
                fncCSV_Write_Head = False
            End If
        Else
            With gobjCommDB
                If .FncGET_MSG(20, 20) Then
                    MsgBox(.mstrMsg_1)
                End If
            End With
            fncCSV_Write_Head = False
        End If
    End Function
    ''' <summary>
    ''' The header row holds report header names 1 to 8 of gudt帳票ヘッダー項目Data(0), each followed by a
    ''' comma. With the default definition these run from ライン to エラータイプ.
    ''' </summary>
    Private Function fncCSV_Write_Title() As Boolean
        Dim strData As String       '

        strData = ""

        With gudt帳票ヘッダー項目Data(0)
            strData = strData & .mstrHeaderNm1 & ","
            strData = strData & .mstrHeaderNm2 & ","
            strData = strData & .mstrHeaderNm3 & ","
            strData = strData & .mstrHeaderNm4 & ","
            strData = strData & .mstrHeaderNm5 & ","
            strData = strData & .mstrHeaderNm6 & ","
            strData = strData & .mstrHeaderNm7 & ","
            strData = strData & .mstrHeaderNm8 & ","
        End With
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strData) Then
            fncCSV_Write_Title = True
        Else
            With gobjCommDB
                If .FncGET_MSG(20, 20) Then
                    MsgBox(.mstrMsg_1)
                End If
            End With
            fncCSV_Write_Title = False
        End If
    End Function
    ''' <summary>
    ''' Writes one line for every gudtTNATZ row with a nonzero code: row number, date, store,
    ''' supplier, slip, line, JAN, the error type text and the collected error text. A failed write
    ''' stops at once and returns False.
    ''' </summary>
    Private Function fncCSV_Write_Item() As Boolean

        Dim intI As Integer
        Dim blnSTATUS As Boolean
        Dim strData As String

        intI = 0
        blnSTATUS = True
        ' The bar maximum is Length - 1 because index 0 of gudtTNATZ never holds a data row.
        CntFP.mcntFPintPbar(0) = gudtTNATZ.Length - 1
        CntFP.mcntFPintPbar(1) = 0
        Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示
        For intI = 1 To gudtTNATZ.Length - 1
            With gudtTNATZ(intI)
                strData = ""
                If .mintERR <> 0 Then
                    strData = strData & Format(intI, "#0") & ","
                    strData = strData & Format(.mintSDATE, "#0") & ","
                    strData = strData & Format(.mintTENPO, "#0") & ","
                    strData = strData & Format(.mintSIIRE, "#0") & ","
                    strData = strData & Format(.mintDENP, "#0") & ","
                    strData = strData & Format(.mintGYO, "#0") & ","
                    strData = strData & Format(.mlngJAN, "#0") & ","
                    ' Only code 9 is labelled 未処理エラー; every other nonzero code is labelled 処理エラー.
                    If .mintERR = 9 Then
                        strData = strData & "未処理エラー" & ","
                    Else
                        strData = strData & "処理エラー" & ","
                    End If
                    strData = strData & .mstrErr & ","
                    If FncCSV_Write(strData) = False Then
                        blnSTATUS = False
                        Return blnSTATUS
                    Else
                        CntFP.mcntFPintPbar(1) = intI
                        Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示
                    End If
                End If
            End With
        Next

        ' After the For loop, intI is one past the last index, so intI - 1 fills the bar. Example:
        ' 50 rows give Length 51, the loop ends with intI 51, and the bar is set to 50.
        CntFP.mcntFPintPbar(1) = intI - 1
        Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示
        Call CntFP.Refresh()
        Return blnSTATUS
    End Function
    ''' <summary>
    ''' Appends one line to the chosen export file; a failure shows message 20 and returns False.
    ''' </summary>
    Private Function FncCSV_Write(ByVal strData As String) As Boolean
        Dim blnSTATUS As Boolean
        blnSTATUS = True
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strData) Then
        Else
            With gobjCommDB
                If .FncGET_MSG(20, 20) Then
                    MsgBox(.mstrMsg_1)
                    '-------------------------------------------------
                End If
            End With
            blnSTATUS = False
        End If
        Return blnSTATUS
    End Function

    ''' <summary>
    ''' FncFile_Check confirms and locks the files, then the read file's lock is dropped so the
    ''' reader can open it. FncCSV読込処理_GO then parses every line, and the read file is locked again
    ''' afterwards. Returns False with all locks released when a file is missing or in use; a type
    ''' mismatch found by _GO also returns False but leaves the locks held.
    ''' </summary>
    Private Function FncCSV読込処理() As Boolean
        Dim blnSTATUS As Boolean    '
        blnSTATUS = True
        CntFP.mcntFPstrMsg = "ＣＳＶファイル読込処理中です。"
        Me.CntFP.cntsubFP_Disp(5)
        Call CntFP.Refresh()
        '
        gobjCommDB.psbログ出力("読込処理開始しました。")

        ' The radio button chooses the code given to rows that fail a value or master check. With
        ' rbnERROff checked it is 9, so those rows are not written; otherwise it is 1, so they are
        ' written and marked.
        If rbnERROff.Checked = True Then
            gintERRType = 9
        Else
            gintERRType = 1
        End If

        If FncFile_Check() Then
            ' File.Open with only a mode and an access opens the file without sharing, so this
            ' lock must be dropped before the StreamReader in _GO can open the same file.
            Fs_READ.Close()
            blnSTATUS = FncCSV読込処理_GO()
            lblOK_Co.Text = Format(gintOK_Co, "#0")
            lblOKNG_Co.Text = Format(gintOKNG_Co, "#0")
            lblNG_CO.Text = Format(gintNG_Co, "#0")
            gobjCommDB.psbログ出力("読込処理正常件数 ," & Format(gintOK_Co, "#0") & "件")
            gobjCommDB.psbログ出力("読込処理処理エラー件数 ," & Format(gintOKNG_Co, "#0") & "件")
            gobjCommDB.psbログ出力("読込処理未処理エラー件数 ," & Format(gintNG_Co, "#0") & "件")

            ' The lock is taken back after parsing with the same exclusive open, so no other
            ' process can open the file between read and execute.
            Fs_READ = File.Open(gstrReadFile, FileMode.Open, FileAccess.ReadWrite)
            gblnRead_File_Lock = True
        Else
            If gblnRead_File_Lock Then
                Fs_READ.Close()
                gblnRead_File_Lock = False      'READファイルクローズ中
            End If
            If gblnOK_File_Lock Then
                Fs_OK.Close()
                gblnOK_File_Lock = False      'OKファイルクローズ中
            End If
            If gblnNG_File_Lock Then
                Fs_NG.Close()
                gblnNG_File_Lock = False      'NGファイルクローズ中
            End If
            blnSTATUS = False
        End If
        CntFP.mcntFPstrMsg = ""
        Me.CntFP.cntsubFP_Disp(5)
        Call CntFP.Refresh()
        Return blnSTATUS
    End Function

    ''' <summary>
    ''' Reads the file line by line with the system default encoding and turns each data line into
    ''' one gudtTNATZ record through FncCSV_Data_処理. A type line and a header line at the top are
    ''' skipped according to gint1LineFlag and gint2LineFlag, and the three counters are rebuilt
    ''' from 0.
    ''' </summary>
    Private Function FncCSV読込処理_GO() As Boolean
        Dim blnSTATUS As Boolean    '
        Dim objReader As System.IO.StreamReader
        Dim intErrLine As Integer
        Dim intGyou As Integer

        blnSTATUS = True
        objReader = New System.IO.StreamReader(gstrReadFile, System.Text.Encoding.Default)
        '

        intErrLine = 0
        intGyou = 0
        gintOK_Co = 0   'エラーのないファイル　件数
        gintOKNG_Co = 0 '処理エラー　件数
        gintNG_Co = 0
        ' Index 0 stays an empty slot, and data rows are stored from 1 upward in line order;
        ' FncCSV_Data_処理 grows the array by one for each row.
        ReDim gudtTNATZ(0)
        CntFP.mcntFPintPbar(0) = Trim(lblRead_Co.Text)
        CntFP.mcntFPintPbar(1) = 0
        Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示

        Call CntFP.Refresh()
        While objReader.Peek() <> -1
            Dim stBuffer As String = objReader.ReadLine()
            Dim arrData() As String
            arrData = Split(stBuffer, ",")
            intGyou = intGyou + 1
            If intGyou = 1 Then
                If gint1LineFlag > 0 And intGyou = 1 And gstr種別 <> "" Then
                    If Trim(arrData(0)) <> Trim(gstr種別) Then
                        MsgBox("ファイルの種別が違います。")
                        blnSTATUS = False
                        Exit While
                    End If
                End If       '種別チェック
                If gint1LineFlag > 0 Or gint2LineFlag > 0 Then

                Else
                    intErrLine = intErrLine + 1
                    Call FncCSV_Data_処理(stBuffer, intErrLine)
                End If
            End If
            If intGyou = 2 Then
                If gint1LineFlag > 0 And gint2LineFlag > 0 Then

                Else
                    intErrLine = intErrLine + 1
                    Call FncCSV_Data_処理(stBuffer, intErrLine)
                End If
            End If
            If intGyou > 2 Then
                intErrLine = intErrLine + 1
                Call FncCSV_Data_処理(stBuffer, intErrLine)
            End If
            ' The count labels refresh every 100 rows, while the bar moves on every line.
            If intErrLine Mod 100 = 0 Then
                lblOK_Co.Text = Format(gintOK_Co, "#,##0")          'エラーのない件数
                lblOKNG_Co.Text = Format(gintOKNG_Co, "#,##0")      '処理エラー件数
                lblNG_CO.Text = Format(gintNG_Co, "#,##0")      '未処理エラー件数
                Call lblOK_Co.Refresh()         '
                Call lblOKNG_Co.Refresh()         '
                Call lblNG_CO.Refresh()         '
            End If
            CntFP.mcntFPintPbar(1) = intErrLine
            Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示

        End While
        objReader.Close()
        lblOK_Co.Text = Format(gintOK_Co, "#,##0")          'エラーのない件数
        lblOKNG_Co.Text = Format(gintOKNG_Co, "#,##0")      '処理エラー件数
        lblNG_CO.Text = Format(gintNG_Co, "#,##0")      '未処理エラー件数
        Call lblOK_Co.Refresh()         '
        Call lblOKNG_Co.Refresh()         '
        Call lblNG_CO.Refresh()         '
        Return blnSTATUS
    End Function
    ''' <summary>
    ''' Builds record intLine from one CSV line. A line with too few fields becomes 未処理エラー at once;
    ''' otherwise each column is checked against every flagged item mapped to it. Rows that end with
    ''' code 0 are then completed from the product, department and tax masters, and each row is
    ''' added to one of the three counts.
    ''' </summary>
    Private Function FncCSV_Data_処理(ByVal strData As String, ByVal intLine As Integer) As Boolean
        Dim i As Integer
        Dim intXML As Integer
        Dim arrData() As String

        FncCSV_Data_処理 = True

        ReDim Preserve gudtTNATZ(intLine)
        arrData = Split(strData, ",")
        ' A line needs at least gintMax_SITZMcolam fields, the highest mapped column. Example: the
        ' default mapping ends at column 5, so a line with 4 fields gets code 9 and the text
        ' 全体長(4).
        If arrData.Length < gintMax_SITZMcolam Then
            Call FncCSV_Data_Set(intLine, 92, "9")
            Call FncCSV_Data_Set(intLine, 91, "全体長(" & arrData.Length & ")")
            FncCSV_Data_処理 = False
            GoTo FncCSV_Data_処理X
        End If
        ' The fixed supplier is set before the columns are parsed, so a mapped supplier column
        ' overwrites it.
        gudtTNATZ(intLine).mintSIIRE = gintKoteiSiire

        ' The outer loop runs over columns and the inner one over items 2 to 150, so values are
        ' stored in CSV column order. A check that reads fields set by other items, such as the
        ' total checks, sees them only when their columns come earlier. Several items may map to
        ' the same column.
        For i = 0 To gintMax_SITZMcolam - 1
            For intXML = 2 To 150
                If gudt項目Data(intXML).intFlag = 1 Then
                    If gudt項目Data(intXML).intColam = i + 1 Then
                        ' Lines are split on every comma before the double quotes are removed from
                        ' each field.
                        If FncCSV_Data_Check_Main(intLine, intXML, Replace(arrData(i), """", "")) Then

                        Else
                            FncCSV_Data_処理 = False
                            Exit For
                        End If
                    End If
                End If
            Next
            If FncCSV_Data_処理 = False Then
                GoTo FncCSV_Data_処理X
            End If
        Next
FncCSV_Data_処理X:
        ' Only code 0 rows are completed, and the order matters: the product lookup comes first
        ' because it may fill the tax kind, then the department replaces a tax kind of 9, and last
        ' the prices and totals are worked out using both.
        If gudtTNATZ(intLine).mintERR = 0 Then
            Call subSyohn_Data_GET(intLine)

            If gudtTNATZ(intLine).mintTAXKUBN = 9 Then
                Call subBUMON_Data_GET(intLine)
            End If
            '****************************************
            Call subDKINUKIN_SYORI(intLine)
            '****************************************
            gintOK_Co = gintOK_Co + 1
        ElseIf gudtTNATZ(intLine).mintERR = 1 Then
            gintOKNG_Co = gintOKNG_Co + 1
        Else
            gintNG_Co = gintNG_Co + 1
        End If
    End Function

    ''' <summary>
    ''' Applies the item's NULL, Numeric, Zero and Byte rules in that order, and stores the value
    ''' through FncCSV_Data_Set only when all of them pass. Each failure records item 90, the chosen
    ''' error code, and a text ending in (Nu), (N), (Z) or (B).
    ''' </summary>
    Private Function FncCSV_Data_Check_Main(ByVal intLine As Integer, ByVal intXml As Integer, ByVal strData As String) As Boolean
        Dim strName As String
        Dim intNumeric As Integer
        Dim intZero As Integer
        Dim intByte As Integer
        Dim intNull As Integer

        FncCSV_Data_Check_Main = True

        strName = gudt項目Data(intXml).strName.Trim
        intNumeric = gudt項目Data(intXml).intNumeric
        intZero = gudt項目Data(intXml).intZero
        intByte = gudt項目Data(intXml).intByte
        intNull = gudt項目Data(intXml).intNull

        ' VB treats an empty string as equal to Nothing, so an empty field takes this branch. NULL
        ' 0 accepts it without an error, while NULL 1 records (Nu).
        If strData = Nothing Then        'ヌルだった場合
            If intNull = 0 Then             'Null（Ｙ）の場合
                If intNumeric = 0 Then
                    strData = " "       '文字の場合
                Else
                    strData = "0"     '数字の場合
                End If
            Else
                Call FncCSV_Data_Set(intLine, 90, "1")       'エラーをＳＥＴ
                Call FncCSV_Data_Set(intLine, 91, strName & "(Nu)")       'エラー内容をＳＥＴ
            End If
        Else
            If FncNumeric_check(strData, intNumeric) Then       '数字チェックOK
                If FncZero_check(strData, intZero, intNumeric) Then     'ゼロチェックＯＫ
                    If FncByte_check(strData, intByte, intNumeric) Then     'Byteチェック
                        Call FncCSV_Data_Set(intLine, intXml, strData)
                    Else
                        Call FncCSV_Data_Set(intLine, 90, "1")       'エラーをＳＥＴ
                        Call FncCSV_Data_Set(intLine, 91, strName & "(B)")       'エラー内容をＳＥＴ
                    End If
                Else
                    Call FncCSV_Data_Set(intLine, 90, "1")       'エラーをＳＥＴ
                    Call FncCSV_Data_Set(intLine, 91, strName & "(Z)")       'エラー内容をＳＥＴ
                End If
            Else
                Call FncCSV_Data_Set(intLine, 90, "1")       'エラーをＳＥＴ
                Call FncCSV_Data_Set(intLine, 91, strName & "(N)")       'エラー内容をＳＥＴ
            End If
        End If
    End Function
    ''' <summary>
    ''' Only items with Numeric 1 are tested, using IsNumeric; text items always pass.
    ''' </summary>
    Private Function FncNumeric_check(ByVal strData As String, ByVal intNumeric As Integer) As Boolean
        FncNumeric_check = True
        If intNumeric = 1 Then              '      Numeric 数字 チェック
            If IsNumeric(strData) Then      '      　　　正常
            Else
                FncNumeric_check = False    '      　　　異常
            End If
        Else
        End If
    End Function
    ''' <summary>
    ''' Zero 1 rejects a numeric value equal to 0, such as 0 or 0.00; the rule has no effect on text
    ''' items.
    ''' </summary>
    Private Function FncZero_check(ByVal strData As String, ByVal intZero As Integer, ByVal intNumeric As Integer) As Boolean
        FncZero_check = True
        If intNumeric = 1 Then      '数字の場合
            If intZero = 1 Then              '      Zero 0 チェック
                If CDec(strData) = 0 Then     '異常
                    FncZero_check = False       '      　　　異常
                Else
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Text items are limited by their Shift_JIS byte count, so a full-width character counts as 2
    ''' bytes. Numeric items are limited to intByte digits. Example: Byte 5 gives MaxVal 10^5 - 1 =
    ''' 99999, so 100000 fails.
    ''' </summary>
    Private Function FncByte_check(ByVal strData As String, ByVal intByte As Integer, ByVal intnumeric As Integer) As Boolean
        Dim wsize As Integer
        Dim MaxVal As Long
        FncByte_check = True
        If intnumeric = 0 Then
            wsize = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strData)
            If wsize > intByte Then
                FncByte_check = False
            End If
        Else
            MaxVal = CLng(10 ^ intByte - 1)
            If CLng(strData) > MaxVal Then
                FncByte_check = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Stores one checked value in record intLine by item number, converting the text to the
    ''' field's type. It runs the item's master or consistency check when the Check flag is 1. Items
    ''' 90 to 92 are error entries: 90 sets the chosen error code, 91 appends text, and 92 forces
    ''' code 9.
    ''' </summary>
    Private Function FncCSV_Data_Set(ByVal intLine As Integer, ByVal intXml As Integer, ByVal strData As String) As Boolean
        Dim strName As String
        Dim intCheck As Integer

        FncCSV_Data_Set = True

        strName = ""
        intCheck = 0
        ' The name and Check flag are read only for real items below 90; the error entries get an
        ' empty name and Check 0.
        If intXml < 90 Then
            strName = gudt項目Data(intXml).strName.Trim
            intCheck = gudt項目Data(intXml).intCheck
        End If

        With gudtTNATZ(intLine)
            Select Case intXml
                Case 2
                    .mintTENPO = Trim(strData)
                    ' A failed check assigns mintERR instead of combining codes, so the code left
                    ' on a row is the one from its last failing check; the item name and value are
                    ' appended to mstrErr.
                    If intCheck = 1 Then
                        If FncTenpo_Check(.mintTENPO) = False Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(" & .mintTENPO & ")"
                        End If
                    End If
                Case 3
                    .mintHTNO = Trim(strData)
                Case 4
                    .mintDENP = Trim(strData)
                Case 5
                Case 6
                    .mintKUBN = Trim(strData)
                    ' 区分 is checked whatever the Check flag says: any value other than 1 makes the
                    ' row 未処理エラー, code 9.
                    If .mintKUBN <> 1 Then
                        .mintERR = 9
                        .mstrErr = .mstrErr & "," & strName & "(C)"
                    End If
                Case 7
                Case 8
                    .mintGYO = Trim(strData)
                Case 9
                Case 10
                    .mintSDATE = Trim(strData)
                    If intCheck = 1 Then
                        If FncDate_Check(.mintSDATE) = False Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(DATE)"
                        End If
                    End If
                Case 11
                    .mintSTIME = Trim(strData)
                    If intCheck = 1 Then
                        ' The time is held as one number in HHmmss form, and only the upper bound
                        ' 235959 is tested.
                        If .mintSTIME > 235959 Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(DATE)"
                        End If
                    End If
                Case 12
                    .mintTANA = Trim(strData)
                Case 13
                    .mlngTANTO = Trim(strData)
                    If intCheck = 1 Then
                        If FncTanto_Check(.mlngTANTO) = False Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(" & .mlngTANTO & ")"
                        End If
                    End If
                Case 14
                    .mintSIIRE = Trim(strData)
                    If intCheck = 1 Then
                        If FncSiire_Check(.mintSIIRE) = False Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(" & .mintSIIRE & ")"
                        End If
                    End If
                Case 15
                    .mintMaker = Trim(strData)
                    If intCheck = 1 Then
                        If FncMaker_Check(.mintMaker) = False Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(" & .mintMaker & ")"
                        End If
                    End If
                Case 16
                    .mintBUMON = Trim(strData)
                    If intCheck = 1 Then
                        If FncBumon_Check(.mintBUMON) = False Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(" & .mintBUMON & ")"
                        End If
                    End If
                Case 17
                    .mlngJAN = Trim(strData)
                Case 18
                    .mintITAK = Trim(strData)
                    ' 委託 must be 0 or 1, and 税区分 one of 0, 1, 2 or 9, whatever the Check flag
                    ' says.
                    If .mintITAK = 0 Or .mintITAK = 1 Then

                    Else
                        .mintERR = gintERRType
                        .mstrErr = .mstrErr & "," & strName & "(C)"
                    End If
                Case 19
                    .mintTAXKUBN = Trim(strData)
                    If .mintTAXKUBN = 0 Or .mintTAXKUBN = 1 Or .mintTAXKUBN = 2 Or .mintTAXKUBN = 9 Then

                    Else
                        .mintERR = gintERRType
                        .mstrErr = .mstrErr & "," & strName & "(C)"
                    End If
                Case 20
                    .mdecKOSU = Trim(strData)
                Case 21
                    .mdecDKIN = Trim(strData)
                Case 22
                    .mdecDKINS = Trim(strData)
                Case 23
                    .mdecUKIN = Trim(strData)
                Case 24
                    .mdecUKINS = Trim(strData)
                Case 25
                    .mdecDKEI = Trim(strData)
                    If intCheck = 1 Then
                        ' With Check 1, a total must equal quantity times unit exactly. Example: 4
                        ' × 250 must give 1000, so a total of 999 is an error. Quantity and unit
                        ' hold this row's values only if their columns come before the total's.
                        If .mdecKOSU * .mdecDKIN <> .mdecDKEI Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(C)"
                        End If
                    End If
                Case 26
                    .mdecDKEIS = Trim(strData)
                    If intCheck = 1 Then
                        If .mdecKOSU * .mdecDKINS <> .mdecDKEIS Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(C)"
                        End If
                    End If
                Case 27
                    .mdecUKEI = Trim(strData)
                    If intCheck = 1 Then
                        If .mdecKOSU * .mdecUKIN <> .mdecUKEI Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(C)"
                        End If
                    End If
                Case 28
                    .mdecUKEIS = Trim(strData)
                    If intCheck = 1 Then
                        If .mdecKOSU * .mdecUKINS <> .mdecUKEIS Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(C)"
                        End If
                    End If
                Case 38
                    .mstrHINBAN = strData.Trim
                Case 39
                    .mintCOLONO = Trim(strData)
                    If intCheck = 1 Then
                        ' Colour, size and season codes are looked up in the other-name table
                        ' under main codes 8, 6 and 3; a code of 0 passes.
                        If FncSName_Check(8, .mintCOLONO) = False Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(" & .mintCOLONO & ")"
                        End If
                    End If
                Case 40
                    .mintSIZENO = Trim(strData)
                    If intCheck = 1 Then
                        If FncSName_Check(6, .mintSIZENO) = False Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(" & .mintSIZENO & ")"
                        End If
                    End If
                Case 41
                    .mintKISETU = Trim(strData)
                    If intCheck = 1 Then
                        If FncSName_Check(3, .mintKISETU) = False Then
                            .mintERR = gintERRType
                            .mstrErr = .mstrErr & "," & strName & "(" & .mintKISETU & ")"
                        End If
                    End If
                Case 42
                    .mstrCOLOR = strData.Trim
                Case 43
                    .mstrSSIZE = strData.Trim
                Case 90
                    .mintERR = gintERRType
                Case 91
                    .mstrErr = .mstrErr & "," & strData
                Case 92
                    .mintERR = 9

            End Select
        End With
    End Function

    ''' <summary>
    ''' Completes the four unit values and four totals of an OK row. A value whose column is mapped
    ''' (Flag 1) is kept. A missing unit comes from its mapped total or else from the product
    ''' master, a missing tax variant is worked out from the other through FncTAX_Comp, and an
    ''' unmapped total becomes unit × quantity.
    ''' </summary>
    Private Sub subDKINUKIN_SYORI(ByVal intline As Integer)

        Dim int個数それぞれ原価有 As Integer
        Dim int個数それぞれ原価無 As Integer
        Dim int個数それぞれ売価有 As Integer
        Dim int個数それぞれ売価無 As Integer
        Dim int金額原価有 As Integer
        Dim int金額原価無 As Integer
        Dim int金額売価有 As Integer
        Dim int金額売価無 As Integer
        Dim dec自動配分前原価 As Decimal
        Dim dec自動配分前原価S As Decimal
        Dim dec自動配分前売価 As Decimal
        Dim dec自動配分前売価S As Decimal


        '*************************************************************************************
        int個数それぞれ原価有 = gudt項目Data(21).intFlag    '単価(原価)             (21)
        int個数それぞれ原価無 = gudt項目Data(22).intFlag    '単価(原価)S
        int個数それぞれ売価有 = gudt項目Data(23).intFlag    '単価(売価)             (23)
        int個数それぞれ売価無 = gudt項目Data(24).intFlag    '単価(売価)S
        int金額原価有 = gudt項目Data(25).intFlag    '金額 (原価)             (25)
        int金額原価無 = gudt項目Data(26).intFlag    '金額 (原価)S
        int金額売価有 = gudt項目Data(27).intFlag    '金額 (売価)             (27)
        int金額売価無 = gudt項目Data(28).intFlag    '金額 (売価)S
        '******商品マスターの単価
        With gobjSyohn.mudtSYOHN(0)
            dec自動配分前原価 = .mdecDKIN
            dec自動配分前原価S = .mdecDKINS
            dec自動配分前売価 = .mdecUKIN
            dec自動配分前売価S = .mdecUKINS
        End With
        With gudtTNATZ(intline)
            If int個数それぞれ原価有 = 0 Then          '単価なし
                ' Example: quantity 4 with a mapped total of 1000 gives a unit of 250, and the
                ' unit then counts as present for the tax step below. A quantity of 0 would divide
                ' by zero; the default definition rejects it through Zero 1 on 数量.
                If int金額原価有 = 1 Then        '原価金額あり

                    .mdecDKIN = .mdecDKEI / .mdecKOSU     '原価単価
                    int個数それぞれ原価有 = 1

                Else
                    .mdecDKIN = dec自動配分前原価           '商品マスター原価
                End If
            End If
            If int個数それぞれ原価無 = 0 Then          '単価なし
                If int金額原価無 = 1 Then        '原価金額あり

                    .mdecDKINS = .mdecDKEIS / .mdecKOSU     '原価単価(税込)
                    int個数それぞれ原価無 = 1

                Else
                    .mdecDKINS = dec自動配分前原価S           '商品マスター原価(税込)
                End If
            End If

            ' The tax-out unit is worked out from the tax-in one only when the tax-in unit is the
            ' only one present. When mintSOUGAKU of the supplier record held in
            ' gobjSiire.mudtSIIRE(0) is nonzero, the tax-in value is copied unchanged instead.
            If int個数それぞれ原価有 = 0 And int個数それぞれ原価無 = 1 Then   '税込単価が入力されている場合
                If gobjSiire.mudtSIIRE(0).mintSOUGAKU = 0 Then
                    .mdecDKIN = FncTAX_Comp(.mdecDKINS, False, .mintBUMON, .mintTAXKUBN, .mintSDATE)   '税抜き原価計算　
                Else
                    .mdecDKIN = .mdecDKINS
                End If
            End If
            ' Example: with only the cost total mapped, DKINS is first set from the master, then
            ' replaced here by the tax-in value of the unit that was derived from the total.
            If int個数それぞれ原価無 = 0 And int個数それぞれ原価有 = 1 Then   '税抜き単価が入力されている場合
                .mdecDKINS = FncTAX_Comp(.mdecDKIN, True, .mintBUMON, .mintTAXKUBN, .mintSDATE)   '税込み原価計算
            End If

            ' With the default mapping no price column is mapped, so all units come from the
            ' master and each total is unit × quantity, for example 250 × 4 = 1000.
            If int金額原価有 = 0 Then
                .mdecDKEI = .mdecDKIN * .mdecKOSU     '原価金額
            End If
            If int金額原価無 = 0 Then
                .mdecDKEIS = .mdecDKINS * .mdecKOSU     '原価金額(税込)
            End If
            If int個数それぞれ売価有 = 0 Then          '単価なし
                If int金額売価有 = 1 Then        '売価金額あり
                    .mdecUKIN = .mdecUKEI / .mdecKOSU     '売価単価
                    int個数それぞれ売価有 = 1
                Else
                    .mdecUKIN = dec自動配分前売価           '商品マスター売価
                End If
            End If
            If int個数それぞれ売価無 = 0 Then          '単価なし
                If int金額売価無 = 1 Then        '売価金額あり
                    .mdecUKINS = .mdecUKEIS / .mdecKOSU     '売価単価(税込)
                    int個数それぞれ売価無 = 1
                Else
                    .mdecUKINS = dec自動配分前売価S           '商品マスター売価(税込)
                End If
            End If
            ' The selling side repeats the cost side's steps, using the same supplier mintSOUGAKU
            ' rule.
            If int個数それぞれ売価有 = 0 And int個数それぞれ売価無 = 1 Then   '税込単価が入力されている場合
                If gobjSiire.mudtSIIRE(0).mintSOUGAKU = 0 Then
                    .mdecUKIN = FncTAX_Comp(.mdecUKINS, False, .mintBUMON, .mintTAXKUBN, .mintSDATE)   '税抜き売価計算　
                Else
                    .mdecUKIN = .mdecUKINS
                End If
            End If
            If int個数それぞれ売価無 = 0 And int個数それぞれ売価有 = 1 Then   '税抜き単価が入力されている場合
                .mdecUKINS = FncTAX_Comp(.mdecUKIN, True, .mintBUMON, .mintTAXKUBN, .mintSDATE)   '税込み売価計算
            End If
            If int金額売価有 = 0 Then
                .mdecUKEI = .mdecUKIN * .mdecKOSU     '売価金額
            End If
            If int金額売価無 = 0 Then
                .mdecUKEIS = .mdecUKINS * .mdecKOSU     '売価金額(税込)
            End If
        End With
    End Sub


    ''' <summary>
    ''' Confirms that the read file exists and can be opened without sharing, counts its data lines
    ''' into lblRead_Co, and locks it. It then locks the OK and error files if they already exist.
    ''' Any failure shows or logs a message, returns False and leaves any locks already taken for
    ''' the caller to release.
    ''' </summary>
    Private Function FncFile_Check() As Boolean

        FncFile_Check = True
        If System.IO.File.Exists(gstrReadFile) Then
            Try
                ' Opening and closing once shows whether another process holds the file; if the
                ' open fails, control goes to the Catch with the 使用中 message.
                Fs_READ = File.Open(gstrReadFile, FileMode.Open, FileAccess.ReadWrite)
                Fs_READ.Close()

                Dim intI As Integer       '行カウンター
                Dim objReader As System.IO.StreamReader
                Dim stBuffer As String

                objReader = New System.IO.StreamReader(gstrReadFile, System.Text.Encoding.Default)
                intI = 0
                While objReader.Peek() <> -1
                    intI = intI + 1
                    stBuffer = objReader.ReadLine()
                End While
                ' Type and header lines are not counted. Example: a file of 12 lines with both
                ' flags set gives 10.
                If gint1LineFlag > 0 Then intI = intI - 1
                If gint2LineFlag > 0 Then intI = intI - 1
                objReader.Close()
                ' Reopened and held until Fnc実行後処理, or until a failed read or a screen reset releases it.
                Fs_READ = File.Open(gstrReadFile, FileMode.Open, FileAccess.ReadWrite)
                gblnRead_File_Lock = True      'READファイルロック中
                lblRead_Co.Text = Format(intI, "#,##0")
                Call lblRead_Co.Refresh()
            Catch ex As Exception
                If gblnAutoRun = False Then
                    MsgBox("読込ファイルは使用中です。")
                    gobjCommDB.psbログ出力("読込ファイルは使用中です。")
                Else
                    gobjCommDB.psbログ出力("読込ファイルは使用中です。")
                End If
                FncFile_Check = False
            End Try
        Else
            If gblnAutoRun = False Then
                MsgBox("処理対象はありませんでした。")
                gobjCommDB.psbログ出力("処理対象はありませんでした。")
            Else
                gobjCommDB.psbログ出力("処理対象はありませんでした。")
            End If
            FncFile_Check = False
        End If
        If FncFile_Check Then
            ' A missing OK or error file is not an error; only files that already exist are opened
            ' and locked.
            If System.IO.File.Exists(gstrOKFile) Then
                Try
                    Fs_OK = File.Open(gstrOKFile, FileMode.Open, FileAccess.ReadWrite)
                    gblnOK_File_Lock = True
                Catch ex As Exception
                    If gblnAutoRun = False Then
                        MsgBox("正常読込ファイルは使用中です。")
                        gobjCommDB.psbログ出力("正常読込ファイルは使用中です。")
                    Else
                        gobjCommDB.psbログ出力("正常読込ファイルは使用中です。")
                    End If
                    FncFile_Check = False
                End Try
            End If
        End If
        If FncFile_Check Then
            If System.IO.File.Exists(gstrNGFile) Then
                Try
                    Fs_NG = File.Open(gstrNGFile, FileMode.Open, FileAccess.ReadWrite)
                    gblnNG_File_Lock = True
                Catch ex As Exception
                    If gblnAutoRun = False Then
                        MsgBox("エラーファイルは使用中です。")
                        gobjCommDB.psbログ出力ERR_LOG(gstrPGMID, "エラーファイルは使用中です。", Nothing)
                    Else
                        gobjCommDB.psbログ出力ERR_LOG(gstrPGMID, "エラーファイルは使用中です。", Nothing)
                    End If
                    FncFile_Check = False
                End Try
            End If
        End If
        '---------------------------------------------------------------
    End Function
    '******************************************************************************
    '*  画面定義XMLファイル読込
    '******************************************************************************
    Private Sub subXml_画面定義_Read()

        Dim Xml_StreamR As System.IO.StreamReader               '読み込みストリーム

        ' With gintSYS_TYPE 1 the system directory is tried first and the start path is used if
        ' the file is not there; otherwise only the start path is used.
        With gobjCommDB
            If .gintSYS_TYPE = 1 Then
                mstrXml画面定義_File = .mstrSYSTEM_DIR & mstr画面定義_File
                If Not System.IO.File.Exists(mstrXml画面定義_File) Then
                    mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File             'アプリケーション起動パス
                End If
            Else
                mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File             'アプリケーション起動パス
            End If
        End With

        ' When no definition file exists, the built-in defaults are saved to the chosen path and
        ' then parsed just like a file that was read.
        If System.IO.File.Exists(mstrXml画面定義_File) Then
            Xml_StreamR = New System.IO.StreamReader(mstrXml画面定義_File, Shift_JIS)  'XMLファイルの読み込み

            Try
                mXml画面定義 = CType(serializer.Deserialize(Xml_StreamR), XmlData)  'XMLファイルを読み込みXmlDataオブジェクトにする
                Xml_StreamR.Close()
                ' subXml_to_項目Data runs inside the Try, so a definition row with too few fields
                ' also ends in message 90 and the form closing.
                Call subXml_to_項目Data()

            Catch ex As Exception
                With gobjCommDB
                    If .FncGET_MSG(90, 90) Then     '定義ファイルエラー
                        MsgBox(.mstrMsg_1)
                    End If
                End With

                Xml_StreamR.Close()                 'ＸＭＬファイルクローズ
                Me.Close()                         'アプリケーション終了
            End Try
        Else
            Call subXML_NoFile()          'XMLファイルがない場合Defaultデータ設定
            Call subXml_to_項目Data()
        End If
    End Sub
    '******************************************************************************
    '*  画面定義XMLファイル作成（初期値）
    '******************************************************************************
    Private Sub subXML_NoFile()

        ' Fills in the default definition and saves it with the shared serializer, overwriting any
        ' file at that path. By default 店舗, 棚卸日付, 棚番号, 商品 and 数量 are mapped to columns 1 to 5, and
        ' of the top lines only the header line flag is set.
        Dim XML_StreamW As System.IO.StreamWriter

        mXml画面定義.Xml名称 = "Dummy,                           ,Flag,col,Check,Num,Zero,Byte,NULL,"
        mXml画面定義.Xmlタイトル = "Dummy,     棚卸ＣＳＶ取込処理,0000,014,00000,000,0000,0000,0,"
        mXml画面定義.Xml種別 = "Dummy,                 棚卸データ,0000,000,00000,000,0000,0000,0,"
        mXml画面定義.Xmlヘダー = "Dummy,                         ,0001,000,00000,000,0000,0000,0,"
        mXml画面定義.Xml店舗 = "Dummy,              　　　　 店舗,0001,001,00001,001,0001,0005,1,"
        mXml画面定義.Xml端末 = "Dummy,              　   端末番号,0000,000,00000,001,0000,0004,0,"
        mXml画面定義.Xml伝票番号 = "Dummy,               伝票番号,0000,000,00000,001,0000,0008,0,"
        mXml画面定義.Xml区分 = "Dummy,              　　　　 区分,0000,000,00000,001,0000,0002,0,"
        mXml画面定義.Xml行番号 = "Dummy,              　　 行番号,0000,000,00000,001,0000,0003,0,"
        mXml画面定義.Xml棚卸日付 = "Dummy,            　 棚卸日付,0001,002,00001,001,0001,0008,1,"
        mXml画面定義.Xml棚卸時間 = "Dummy,            　 棚卸時間,0000,000,00000,001,0000,0008,0,"
        mXml画面定義.Xml棚番号 = "Dummy,            　     棚番号,0001,003,00000,001,0000,0008,0,"
        mXml画面定義.Xml担当者 = "Dummy,              　　 担当者,0000,000,00000,001,0001,0013,1,"
        mXml画面定義.Xml仕入先 = "Dummy,                   仕入先,0000,000,00000,001,0001,0006,1,"
        mXml画面定義.Xmlメーカー = "Dummy,               メーカー,0000,000,00000,001,0001,0009,1,"
        mXml画面定義.Xml部門 = "Dummy,              　　　　 部門,0000,000,00001,001,0001,0004,1,"
        mXml画面定義.Xml商品 = "Dummy,              　　　　 商品,0001,004,00001,001,0000,0013,0,"
        mXml画面定義.Xml委託 = "Dummy,              　　　　 委託,0000,000,00000,001,0000,0001,0,"
        mXml画面定義.Xml税区分 = "Dummy,          　　　　 税区分,0000,000,00000,000,0000,0010,0,"
        mXml画面定義.Xml数量 = "Dummy,              　　　　 数量,0001,005,00000,001,0001,0010,1,"
        mXml画面定義.Xml原価 = "Dummy,              　　 原価税抜,0000,000,00000,001,0000,0010,0,"
        mXml画面定義.Xml原価S = "Dummy,              　  原価税込,0000,000,00000,001,0000,0010,0,"
        mXml画面定義.Xml売価 = "Dummy,              　　 売価税抜,0000,000,00000,001,0000,0010,0,"
        mXml画面定義.Xml売価S = "Dummy,              　  売価税込,0000,000,00000,001,0000,0010,0,"
        mXml画面定義.Xml原価合計 = "Dummy,           原価合計税抜,0000,000,00001,001,0000,0009,0,"
        mXml画面定義.Xml原価合計S = "Dummy,          原価合計税込,0000,000,00001,001,0000,0009,0,"
        mXml画面定義.Xml売価合計 = "Dummy,           売価合計税抜,0000,000,00001,001,0000,0009,0,"
        mXml画面定義.Xml売価合計S = "Dummy,          売価合計税込,0000,000,00001,001,0000,0009,0,"
        mXml画面定義.Xml品番 = "Dummy,              　　　　 品番,0000,000,00000,000,0000,0015,0,"
        mXml画面定義.Xmlカラー = "Dummy,              　　 カラー,0000,000,00000,001,0001,0004,1,"
        mXml画面定義.Xmlサイズ = "Dummy,               　　サイズ,0000,000,00000,001,0001,0004,1,"
        mXml画面定義.Xml季節 = "Dummy,              　　　　 季節,0000,000,00000,001,0001,0004,1,"
        mXml画面定義.Xmlカラー名称 = "Dummy,           カラー名称,0000,000,00000,000,0000,0010,0,"
        mXml画面定義.Xmlサイズ名称 = "Dummy,           サイズ名称,0000,000,00000,000,0000,0010,0,"
        mXml画面定義.Xml読込ファイル = "c:\Mate\READ_FILE,TANA.CSV,0000,000,00000,000,0000,0000,0000,"
        mXml画面定義.Xml正常ファイル = "c:\Mate\READ_OK_FILE,OK_棚卸File,0030,000,00000,000,0000,0000,0000,"

        mXml画面定義.Xmlエラーファイル = "c:\Mate\READ_NG_FILE,NG_棚卸File,0000,000,00000,000,0000,0000,0000,"
        ' This row must split into at least 31 parts for sub帳票ヘッダー項目定義変換処理, which reads fields 1
        ' to 30.
        mXml画面定義.Xml帳票ヘッダーA = "Dummy,ライン,処理日,店舗,仕入先,伝票番号,行,商品,エラータイプ,エラー内容 " & _
                                        "(Nu)=NULL(N)=Numeric(Z)=Zero(B)=Byte(??)=MFCheck,,,,,,,,,,,,,,,,,,,,,,,,,,"
        mXml画面定義.Xmlプリンター = ""
        'Shift-JISで書き込む
        XML_StreamW = New System.IO.StreamWriter(mstrXml画面定義_File, False, Shift_JIS) 'ストリームの作成
        'ファイルへ書き込む
        serializer.Serialize(XML_StreamW, mXml画面定義)        '書き込むオブジェクト
        'ファイルを閉じる
        XML_StreamW.Close()

    End Sub

    ''' <summary>
    ''' Turns the loaded definition into globals. The title, type and header rows set the header
    ''' title, the type text and the two top-line flags. Each item row fills gudt項目Data at a fixed
    ''' index (2 to 43 for fields, 201 to 203 for files), the report header row fills
    ''' gudt帳票ヘッダー項目Data(0), and the command line decides auto mode.
    ''' </summary>
    Public Sub subXml_to_項目Data()
        Dim strData() As String
        gudt項目Data(0).intColam = 14           'ＣＳＶだと判断している列が帳票幅を決める

        strData = Split(mXml画面定義.Xml名称, ",")
        gstrH0791QFTitle = Trim(strData(1))

        strData = Split(mXml画面定義.Xmlタイトル, ",")
        gHeaderTitle = Trim(strData(1))

        strData = Split(mXml画面定義.Xml種別, ",")
        ' Field 2 of the type row is its Flag: nonzero means the file starts with a type line
        ' whose first field is compared with field 1.
        gint1LineFlag = strData(2)
        gstr種別 = Trim(strData(1))

        strData = Split(mXml画面定義.Xmlヘダー, ",")
        gint2LineFlag = strData(2)

        strData = Split(mXml画面定義.Xmlタイトル, ",")
        ' The title row is parsed into item 0, replacing the 14 set above with its own column
        ' field, which is the master code the staff pick uses. The highest-column tracker is then
        ' reset, so only the item rows below count.
        Call sub各項目定義変換処理(strData, 0)
        gintMax_SITZMcolam = 0      '最終のColum項目

        strData = Split(mXml画面定義.Xml店舗, ",")
        Call sub各項目定義変換処理(strData, 2)

        strData = Split(mXml画面定義.Xml端末, ",")
        Call sub各項目定義変換処理(strData, 3)

        strData = Split(mXml画面定義.Xml伝票番号, ",")
        Call sub各項目定義変換処理(strData, 4)
        strData = Split(mXml画面定義.Xml区分, ",")
        Call sub各項目定義変換処理(strData, 6)

        strData = Split(mXml画面定義.Xml行番号, ",")
        Call sub各項目定義変換処理(strData, 8)
        strData = Split(mXml画面定義.Xml棚卸日付, ",")
        Call sub各項目定義変換処理(strData, 10)
        strData = Split(mXml画面定義.Xml棚卸時間, ",")
        Call sub各項目定義変換処理(strData, 11)
        strData = Split(mXml画面定義.Xml棚番号, ",")
        Call sub各項目定義変換処理(strData, 12)
        strData = Split(mXml画面定義.Xml担当者, ",")
        Call sub各項目定義変換処理(strData, 13)
        strData = Split(mXml画面定義.Xml仕入先, ",")
        Call sub各項目定義変換処理(strData, 14)
        strData = Split(mXml画面定義.Xmlメーカー, ",")
        Call sub各項目定義変換処理(strData, 15)
        strData = Split(mXml画面定義.Xml部門, ",")
        Call sub各項目定義変換処理(strData, 16)
        strData = Split(mXml画面定義.Xml商品, ",")
        Call sub各項目定義変換処理(strData, 17)
        strData = Split(mXml画面定義.Xml委託, ",")
        Call sub各項目定義変換処理(strData, 18)

        strData = Split(mXml画面定義.Xml税区分, ",")
        Call sub各項目定義変換処理(strData, 19)

        strData = Split(mXml画面定義.Xml数量, ",")
        Call sub各項目定義変換処理(strData, 20)
        strData = Split(mXml画面定義.Xml原価, ",")
        Call sub各項目定義変換処理(strData, 21)
        strData = Split(mXml画面定義.Xml原価S, ",")
        Call sub各項目定義変換処理(strData, 22)
        strData = Split(mXml画面定義.Xml売価, ",")
        Call sub各項目定義変換処理(strData, 23)
        strData = Split(mXml画面定義.Xml売価S, ",")
        Call sub各項目定義変換処理(strData, 24)

        strData = Split(mXml画面定義.Xml原価合計, ",")
        Call sub各項目定義変換処理(strData, 25)
        strData = Split(mXml画面定義.Xml原価合計S, ",")
        Call sub各項目定義変換処理(strData, 26)
        strData = Split(mXml画面定義.Xml売価合計, ",")
        Call sub各項目定義変換処理(strData, 27)
        strData = Split(mXml画面定義.Xml売価合計S, ",")
        Call sub各項目定義変換処理(strData, 28)

        strData = Split(mXml画面定義.Xml品番, ",")
        Call sub各項目定義変換処理(strData, 38)
        strData = Split(mXml画面定義.Xmlカラー, ",")
        Call sub各項目定義変換処理(strData, 39)
        strData = Split(mXml画面定義.Xmlサイズ, ",")
        Call sub各項目定義変換処理(strData, 40)
        strData = Split(mXml画面定義.Xml季節, ",")
        Call sub各項目定義変換処理(strData, 41)
        strData = Split(mXml画面定義.Xmlカラー名称, ",")
        Call sub各項目定義変換処理(strData, 42)
        strData = Split(mXml画面定義.Xmlサイズ名称, ",")
        Call sub各項目定義変換処理(strData, 43)

        strData = Split(mXml画面定義.Xml読込ファイル, ",")
        Call sub各項目定義変換処理(strData, 201)
        strData = Split(mXml画面定義.Xml正常ファイル, ",")
        Call sub各項目定義変換処理(strData, 202)
        strData = Split(mXml画面定義.Xmlエラーファイル, ",")
        Call sub各項目定義変換処理(strData, 203)

        strData = Split(mXml画面定義.Xml帳票ヘッダーA, ",")
        Call sub帳票ヘッダー項目定義変換処理(strData, 0)
        gstrPrinterNm = mXml画面定義.Xmlプリンター

        strData = Split(mstrCommand, ",")
        Call subＣｏｍｍａｎｄ項目定義変換処理(strData)
        ' Only a first command-line field of exactly 1 turns auto mode on; any other value leaves
        ' gblnAutoRun as it was.
        If gudtCommandData(1).mstrConnand = "1" Then
            gblnAutoRun = True
        End If

    End Sub

    ''' <summary>
    ''' Copies the nine definition fields into gudt項目Data(intI), converting the numeric ones from
    ''' text such as 0005 to 5. It raises gintMax_SITZMcolam to the item's column when its Flag is
    ''' set, and fewer than nine fields make it throw.
    ''' </summary>
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)
        With gudt項目Data(intI)
            .strDummy = strData(0)
            .strName = strData(1)
            .intFlag = strData(2)
            .intColam = strData(3)
            .intCheck = strData(4)
            .intNumeric = strData(5)
            .intZero = strData(6)
            .intByte = strData(7)
            .intNull = strData(8)
            If intI < 100 Then
                If .intFlag > 0 Then
                    If .intColam > gintMax_SITZMcolam Then
                        gintMax_SITZMcolam = .intColam '最終のColum項目
                    End If
                End If
            End If
            If .intFlag > 0 Then
                If .intColam > gintMax_SITZMcolam Then
                    gintMax_SITZMcolam = .intColam '最終のColum項目
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Stores at most the first five command-line fields in gudtCommandData 1 to 5 and ignores the
    ''' rest; an empty command line gives a single empty field.
    ''' </summary>
    Private Sub subＣｏｍｍａｎｄ項目定義変換処理(ByVal strData() As String)
        Dim intI As Integer
        For intI = 0 To strData.GetUpperBound(0)
            Select Case intI
                Case 0
                    gudtCommandData(1).mstrConnand = strData(0)
                Case 1
                    gudtCommandData(2).mstrConnand = strData(1)
                Case 2
                    gudtCommandData(3).mstrConnand = strData(2)
                Case 3
                    gudtCommandData(4).mstrConnand = strData(3)
                Case 4
                    gudtCommandData(5).mstrConnand = strData(4)
            End Select

        Next
    End Sub

    ''' <summary>
    ''' Fields 1 to 30 become header names 1 to 30; field 0 is not used.
    ''' </summary>
    Private Sub sub帳票ヘッダー項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)
        With gudt帳票ヘッダー項目Data(intI)
            .mstrHeaderNm1 = strData(1)
            .mstrHeaderNm2 = strData(2)
            .mstrHeaderNm3 = strData(3)
            .mstrHeaderNm4 = strData(4)
            .mstrHeaderNm5 = strData(5)
            .mstrHeaderNm6 = strData(6)
            .mstrHeaderNm7 = strData(7)
            .mstrHeaderNm8 = strData(8)
            .mstrHeaderNm9 = strData(9)
            .mstrHeaderNm10 = strData(10)
            .mstrHeaderNm11 = strData(11)
            .mstrHeaderNm12 = strData(12)
            .mstrHeaderNm13 = strData(13)
            .mstrHeaderNm14 = strData(14)
            .mstrHeaderNm15 = strData(15)
            .mstrHeaderNm16 = strData(16)
            .mstrHeaderNm17 = strData(17)
            .mstrHeaderNm18 = strData(18)
            .mstrHeaderNm19 = strData(19)
            .mstrHeaderNm20 = strData(20)
            .mstrHeaderNm21 = strData(21)
            .mstrHeaderNm22 = strData(22)
            .mstrHeaderNm23 = strData(23)
            .mstrHeaderNm24 = strData(24)
            .mstrHeaderNm25 = strData(25)
            .mstrHeaderNm26 = strData(26)
            .mstrHeaderNm27 = strData(27)
            .mstrHeaderNm28 = strData(28)
            .mstrHeaderNm29 = strData(29)
            .mstrHeaderNm30 = strData(30)
        End With
    End Sub
#Region "データーセット処理"
    ''' <summary>
    ''' Builds all eight keyed lookup tables for the company; Shown calls it once.
    ''' </summary>
    Private Sub SubDataTable_set()

        '*********************************************
        SubDataTable_Tenpo()         '
        SubDataTable_bumon()         '
        SubDataTable_maker()         '
        SubDataTable_Class()         '
        SubDataTable_Siire()         '
        SubDataTable_Hinban()        '
        SubDataTable_Tanto()         '
        SubDataTable_Sname()         '
        '**********************************************

    End Sub
    ''' <summary>
    ''' Adds the key column, sets it as the primary key, and lets the master object fill the table
    ''' for the company. A second call would add a CD column that already exists, and
    ''' DataColumnCollection.Add would throw.
    ''' </summary>
    Private Sub SubDataTable_Tenpo()
        Dim PrimaryKeyColumns(0) As DataColumn
        PrimaryKeyColumns(0) = gdtbTenpo.Columns.Add("CD", GetType(Integer))
        gdtbTenpo.PrimaryKey = PrimaryKeyColumns
        With gobjTenpo
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTenpo)
        End With
    End Sub

    Private Sub SubDataTable_bumon()
        Dim PrimaryKeyColumns(0) As DataColumn
        PrimaryKeyColumns(0) = gdtbBumon.Columns.Add("CD", GetType(Integer))
        gdtbBumon.PrimaryKey = PrimaryKeyColumns
        With gobjBumon
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbBumon)
        End With
    End Sub

    Private Sub SubDataTable_maker()
        Dim PrimaryKeyColumns(0) As DataColumn
        PrimaryKeyColumns(0) = gdtbMaker.Columns.Add("CD", GetType(Integer))
        gdtbMaker.PrimaryKey = PrimaryKeyColumns
        With gobjMaker
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbMaker)
        End With
    End Sub
    Private Sub SubDataTable_Class()
        Dim PrimaryKeyColumns(0) As DataColumn
        PrimaryKeyColumns(0) = gdtbClass.Columns.Add("CD", GetType(Integer))
        gdtbClass.PrimaryKey = PrimaryKeyColumns
        With gobjClass
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbClass)
        End With
    End Sub
    Private Sub SubDataTable_Siire()
        Dim PrimaryKeyColumns(0) As DataColumn
        PrimaryKeyColumns(0) = gdtbSiire.Columns.Add("CD", GetType(Integer))
        gdtbSiire.PrimaryKey = PrimaryKeyColumns
        With gobjSiire
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbSiire)
        End With
    End Sub
    ''' <summary>
    ''' The key is the maker code plus the product number, which FncHinban_Check passes in that same
    ''' order.
    ''' </summary>
    Private Sub SubDataTable_Hinban()   '品番 HINBAN　MAKER,HINBAN->PRIMARYKEY
        Dim PrimaryKeyColumns(1) As DataColumn
        PrimaryKeyColumns(0) = gdtbHinban.Columns.Add("MAKER", GetType(Integer))
        PrimaryKeyColumns(1) = gdtbHinban.Columns.Add("HINBAN", GetType(String))
        gdtbHinban.PrimaryKey = PrimaryKeyColumns
        With gobjHinban
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbHinban)
        End With
    End Sub
    Private Sub SubDataTable_Tanto()    '担当者CD
        Dim PrimaryKeyColumns(0) As DataColumn
        PrimaryKeyColumns(0) = gdtbTanto.Columns.Add("CD", GetType(Long))
        gdtbTanto.PrimaryKey = PrimaryKeyColumns
        With gobjTanto
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTanto)
        End With
    End Sub
    ''' <summary>
    ''' The key is main code plus sub code; FncSName_Check passes 8, 6 or 3 as the main code.
    ''' </summary>
    Private Sub SubDataTable_Sname()    'ＣｏｌｏｒSIZE
        ' その他名マスター
        '*********************************************
        '       Ｗーク用Data_Table Sname
        '*********************************************

        Dim PrimaryKeyColumns(1) As DataColumn
        PrimaryKeyColumns(0) = gdtbSname.Columns.Add("Main", GetType(Integer))
        PrimaryKeyColumns(1) = gdtbSname.Columns.Add("Sub", GetType(Integer))

        gdtbSname.PrimaryKey = PrimaryKeyColumns
        With gobjSname
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbSname)
        End With
    End Sub

#End Region

#Region "項目チェック処理"
    ''' <summary>
    ''' The master checks treat code 0 as not given and let it pass. Any other code must be a key in
    ''' the table, looked up with Rows.Find on a one-element key array.
    ''' </summary>
    Private Function FncTenpo_Check(ByVal intCD As Integer) As Boolean
        Dim bsnapt As DataRow        'スナップ
        Dim intINDEX(0) As Object

        FncTenpo_Check = True
        If intCD = 0 Then
        Else
            '初期処理
            intINDEX(0) = intCD                               'コードセット
            bsnapt = gdtbTenpo.Rows.Find(intINDEX)
            If bsnapt Is Nothing Then
                FncTenpo_Check = False
            End If
        End If
    End Function
    Private Function FncBumon_Check(ByVal intCD As Integer) As Boolean
        Dim bsnapt As DataRow        'スナップ
        Dim intINDEX(0) As Object

        FncBumon_Check = True
        If intCD = 0 Then
        Else
            '初期処理
            intINDEX(0) = intCD                               'コードセット
            bsnapt = gdtbBumon.Rows.Find(intINDEX)
            If bsnapt Is Nothing Then
                FncBumon_Check = False
            End If
        End If
    End Function
    Private Function FncMaker_Check(ByVal intCD As Integer) As Boolean
        Dim bsnapt As DataRow        'スナップ
        Dim intINDEX(0) As Object

        FncMaker_Check = True
        If intCD = 0 Then
        Else
            '初期処理
            intINDEX(0) = intCD                               'コードセット
            bsnapt = gdtbMaker.Rows.Find(intINDEX)
            If bsnapt Is Nothing Then
                FncMaker_Check = False
            End If
        End If
    End Function
    Private Function FncClass_Check(ByVal intCD As Integer) As Boolean
        Dim bsnapt As DataRow        'スナップ
        Dim intINDEX(0) As Object

        FncClass_Check = True
        If intCD = 0 Then
        Else
            '初期処理
            intINDEX(0) = intCD                               'コードセット
            bsnapt = gdtbClass.Rows.Find(intINDEX)
            If bsnapt Is Nothing Then
                FncClass_Check = False
            End If
        End If
    End Function
    Private Function FncSiire_Check(ByVal intCD As Integer) As Boolean
        Dim bsnapt As DataRow        'スナップ
        Dim intINDEX(0) As Object

        FncSiire_Check = True
        If intCD = 0 Then
        Else
            '初期処理
            intINDEX(0) = intCD                               'コードセット
            bsnapt = gdtbSiire.Rows.Find(intINDEX)
            If bsnapt Is Nothing Then
                FncSiire_Check = False
            End If
        End If
    End Function
    ''' <summary>
    ''' A blank product number passes; any other is trimmed and looked up together with the maker
    ''' code.
    ''' </summary>
    Private Function FncHinban_Check(ByVal intMaker As Integer, ByVal strHinban As String) As Boolean
        Dim bsnapt As DataRow        'スナップ
        Dim intINDEX(1) As Object
        FncHinban_Check = True
        If strHinban.Trim = "" Then
        Else
            '初期処理
            intINDEX(0) = intMaker                               'コードセット
            intINDEX(1) = strHinban.Trim
            bsnapt = gdtbHinban.Rows.Find(intINDEX)
            If bsnapt Is Nothing Then
                FncHinban_Check = False
            End If
        End If
    End Function
    ''' <summary>
    ''' Staff codes are Long to match the Long key column that SubDataTable_Tanto creates.
    ''' </summary>
    Private Function FncTanto_Check(ByVal lngCD As Long) As Boolean
        Dim bsnapt As DataRow        'スナップ
        Dim intINDEX(0) As Object

        FncTanto_Check = True
        If lngCD = 0 Then
        Else
            '初期処理
            intINDEX(0) = lngCD                               'コードセット
            bsnapt = gdtbTanto.Rows.Find(intINDEX)
            If bsnapt Is Nothing Then
                FncTanto_Check = False
            End If
        End If
    End Function
    Private Function FncSName_Check(ByVal intMain As Integer, ByVal intSub As Integer) As Boolean
        Dim bsnapt As DataRow        'スナップ
        Dim intINDEX(1) As Object

        FncSName_Check = True
        If intSub = 0 Then
        Else
            '初期処理
            intINDEX(0) = intMain                               'コードセット
            intINDEX(1) = intSub
            bsnapt = gdtbSname.Rows.Find(intINDEX)
            If bsnapt Is Nothing Then
                FncSName_Check = False
            End If
        End If
    End Function
#End Region

    ''' <summary>
    ''' Replaces the row's tax kind with the department's mintSIRTAX; when the department is not
    ''' found, the value stays as it was.
    ''' </summary>
    Private Sub subBUMON_Data_GET(ByVal intline As Integer)

        Dim intBUMON As Integer

        intBUMON = gudtTNATZ(intline).mintBUMON

        With gobjBumon
            Call .sub部門_Clear_All()
            .mudtBUMON(0).mintKAISYA = gintIni会社
            .mudtBUMON(0).mintCD = intBUMON         '
            If .fnc部門_get() Then
                '9:部門　　
                gudtTNATZ(intline).mintTAXKUBN = .mudtBUMON(0).mintSIRTAX     '
            End If
        End With
    End Sub

    ''' <summary>
    ''' Looks the product up by store and JAN, and tries again with store 0 when that fails. A hit
    ''' fills the row's unmapped fields; if neither lookup finds it, the row is left unchanged.
    ''' </summary>
    Private Sub subSyohn_Data_GET(ByVal intLine As Integer)
        Dim blnRC As Boolean
        Dim intTenpo As Integer
        Dim lngJAN As Long

        intTenpo = gudtTNATZ(intLine).mintTENPO
        lngJAN = gudtTNATZ(intLine).mlngJAN
        With gobjSyohn
            Call .sub商品_Clear_All()
            .mudtSYOHN(0).mintKAISYA = gintIni会社   '会社コード
            .mudtSYOHN(0).mintTENPO = intTenpo
            .mudtSYOHN(0).mlngCD = lngJAN
            blnRC = .fnc商品_get()
            If blnRC Then
                subSyohn_Data_Set(intLine)
            Else
                .mudtSYOHN(0).mintTENPO = 0
                blnRC = .fnc商品_get()
                If blnRC Then
                    subSyohn_Data_Set(intLine)
                End If
            End If
        End With
    End Sub

    Private Sub subSyohn_Data_Set(ByVal intline As Integer)
        ' The supplier is taken from the product only when gintKoteiSiire is 0 and item 14 is not
        ' flagged.
        With gudtTNATZ(intline)
            '仕入先固定なしの場合、商品マスターの仕入先
            If gintKoteiSiire = 0 And gudt項目Data(14).intFlag = 0 Then
                .mintSIIRE = gobjSyohn.mudtSYOHN(0).mintSIIRE
            End If
            ' Each field is taken from the product only when its item Flag is 0, so a value from a
            ' mapped CSV column is never overwritten.
            If gudt項目Data(13).intFlag = 0 Then
                .mlngTANTO = gobjSyohn.mudtSYOHN(0).mlngTANTO
            End If
            If gudt項目Data(15).intFlag = 0 Then
                .mintMaker = gobjSyohn.mudtSYOHN(0).mintMAKER
            End If
            If gudt項目Data(16).intFlag = 0 Then
                .mintBUMON = gobjSyohn.mudtSYOHN(0).mintBUMON
            End If
            If gudt項目Data(18).intFlag = 0 Then
                .mintITAK = gobjSyohn.mudtSYOHN(0).mintITAK
            End If
            If gudt項目Data(38).intFlag = 0 Then
                .mstrHINBAN = gobjSyohn.mudtSYOHN(0).mstrHINBAN
            End If
            If gudt項目Data(39).intFlag = 0 Then
                .mintCOLONO = gobjSyohn.mudtSYOHN(0).mintCOLONO
            End If
            If gudt項目Data(40).intFlag = 0 Then
                .mintSIZENO = gobjSyohn.mudtSYOHN(0).mintSIZENO
            End If
            If gudt項目Data(41).intFlag = 0 Then
                .mintKISETU = gobjSyohn.mudtSYOHN(0).mintKISETU
            End If
            If gudt項目Data(42).intFlag = 0 Then
                .mstrCOLOR = gobjSyohn.mudtSYOHN(0).mstrCOLOR
            End If
            If gudt項目Data(43).intFlag = 0 Then
                .mstrSSIZE = gobjSyohn.mudtSYOHN(0).mstrSSIZE
            End If
            ' The tax kind comes from the product's mintURITAX unless its column is mapped; a
            ' value of 9 is then resolved through the department in FncCSV_Data_処理.
            If gudt項目Data(19).intFlag = 0 Then
                .mintTAXKUBN = gobjSyohn.mudtSYOHN(0).mintURITAX   '0税なし 1: 内税 2: 外税 10,21,22
            End If
        End With
    End Sub

    ''' <summary>
    ''' A value of 0 passes. Any other value is formatted as 0000/00/00 and must parse with IsDate;
    ''' example: an 8-digit yyyymmdd value with month 13 fails.
    ''' </summary>
    Private Function FncDate_Check(ByVal intdate As Integer) As Boolean
        FncDate_Check = True
        If intdate <> 0 Then

            If IsDate(Format(intdate, "0000/00/00")) Then

            Else
                FncDate_Check = False
            End If
        End If
    End Function
    ''' <summary>
    ''' Converts decSou to tax-in when blnTAX is True, otherwise to tax-out. It uses the
    ''' department's tax number, or number 1 when the department is not found, and first replaces
    ''' tax kind 9 with the department's mintSIRTAX. mintInKeta is set to 2 on gobj共通TAX before
    ''' every conversion.
    ''' </summary>
    Private Function FncTAX_Comp(ByVal decSou As Decimal, ByVal blnTAX As Boolean, ByVal intBUMON As Integer, ByVal intTAXKUBN As Integer, ByVal intDATE As Integer) As Decimal
        Dim intTaxNo As Integer

        FncTAX_Comp = 0 '*********************************************************
        gobj共通TAX.mintInKeta = 2
        With gobjBumon
            Call .sub部門_Clear_All()
            .mudtBUMON(0).mintKAISYA = gintIni会社
            .mudtBUMON(0).mintCD = intBUMON         '
            If .fnc部門_get() Then
                intTaxNo = .mudtBUMON(0).mintTAXNO
                If intTAXKUBN = 9 Then
                    intTAXKUBN = .mudtBUMON(0).mintSIRTAX
                End If
            Else
                intTaxNo = 1
            End If
        End With
        FncTAX_Comp = FncTaxSyori(intDATE, intTaxNo, intTAXKUBN, mintHasu, blnTAX, decSou)

    End Function
    ''' <summary>
    ''' Returns decSouData unchanged for tax kind 2 or when the rate record is not found. Otherwise
    ''' it picks a rate by date and lets gobj共通TAX do the calculation with rounding type intHasu.
    ''' </summary>
    Private Function FncTaxSyori(ByVal intDate As Integer, ByVal intTaxNo As Integer, ByVal intTaxKubn As Integer, ByVal intHasu As Integer, ByVal blnIN As Boolean, ByVal decSouData As Decimal) As Decimal
        Dim decZeiritu As Decimal

        FncTaxSyori = decSouData
        If intTaxKubn = 2 Then      '外税
            Exit Function       '計算なし
        Else                        '内税
        End If

        With gobjTaxMF              '税率マスター
            .mintKAISYA = gintIni会社
            .mintCD = intTaxNo
            If .fncTAXMF_Check Then
                ' RITU1 applies when mintZDATE is 0 or later than the row's date; from mintZDATE
                ' onward RITU2 applies. Example: a mintZDATE later than the row's date gives
                ' RITU1.
                If .mintZDATE = 0 Or .mintZDATE > intDate Then
                    decZeiritu = .mdecRITU1
                Else
                    decZeiritu = .mdecRITU2
                End If
                If blnIN Then               '税込み額算出
                    With gobj共通TAX
                        '********************************************************
                        '*** .mdecTAXOutData = 金額　　   .mdecTAXInData = 税込額
                        '********************************************************
                        .mdecTAXOutData = decSouData
                        .mintInType = intHasu    '端数処理区分
                        ' The rate is passed through CInt, which rounds away any fraction.
                        .mintTAX = CInt(decZeiritu)
                        .subTAXIN()
                    End With
                    FncTaxSyori = gobj共通TAX.mdecTAXInData
                Else                                '税抜き額算出
                    With gobj共通TAX
                        '********************************************************
                        '*** .mdecTAXInData = 税込額   .mdecTAXOutData = 金額
                        '********************************************************
                        .mdecTAXInData = decSouData
                        .mintInType = intHasu    '端数処理区分
                        .mintTAX = CInt(decZeiritu)
                        .subTAXOut()
                    End With
                    FncTaxSyori = gobj共通TAX.mdecTAXOutData
                End If


            End If
        End With
    End Function

    ''' <summary>
    ''' Selects the whole text of the clicked box; sender must be a TextBox or the cast throws.
    ''' </summary>
    Private Sub subTextBox_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'クリックされた時
        CType(sender, TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' Releases all three locks first, because Fnc実行後処理_Go reopens the read file and writes the OK
    ''' and error files. The read file is deleted only when every output line was written.
    ''' </summary>
    Private Function Fnc実行後処理() As Boolean
        Fnc実行後処理 = True
        If gblnRead_File_Lock Then
            Fs_READ.Close()
            gblnRead_File_Lock = False      'READファイルクローズ中
        End If
        If gblnOK_File_Lock Then
            Fs_OK.Close()
            gblnOK_File_Lock = False      'OKファイルクローズ中
        End If
        If gblnNG_File_Lock Then
            Fs_NG.Close()
            gblnNG_File_Lock = False      'NGファイルクローズ中
        End If

        If Fnc実行後処理_Go() Then
            File.Delete(gstrReadFile)          '読込ファイル削除
        Else
            Fnc実行後処理 = False
        End If

    End Function

    ''' <summary>
    ''' Copies every data line of the read file to the OK or the error file. Each line is prefixed
    ''' with its status and row number, followed by either the process date and time or the error
    ''' text. Returns False if any write failed, but still goes through the remaining lines.
    ''' </summary>
    Private Function Fnc実行後処理_Go() As Boolean

        Fnc実行後処理_Go = True
        Dim intI As Integer       '行カウンター
        Dim objReader As System.IO.StreamReader
        Dim stBuffer As String

        intI = 0
        objReader = New System.IO.StreamReader(gstrReadFile, System.Text.Encoding.Default)
        CntFP.mcntFPstrMsg = "後処理中です。"
        Me.CntFP.cntsubFP_Disp(5)
        Call CntFP.Refresh()

        CntFP.mcntFPintPbar(0) = lblRead_Co.Text.Trim
        CntFP.mcntFPintPbar(1) = 0
        Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示
        Call CntFP.Refresh()
        If gint1LineFlag > 0 And gint2LineFlag > 0 Then
            intI = -2

        Else
            If gint1LineFlag > 0 Or gint2LineFlag > 0 Then
                intI = -1
            End If

        End If


        While objReader.Peek() <> -1            '読込
            stBuffer = objReader.ReadLine()
            intI = intI + 1                         '1    Head
            '1　Head
            If intI > 0 Then
                If gudtTNATZ(intI).mintERR = 0 Then
                    gobjCommDB.mstrCSV_Write_File_Name = gstrOKFile
                    ' The process date and time are written as 8-digit numbers; Fnc実行処理_Main sets
                    ' them only for rows it wrote successfully.
                    stBuffer = "正常," & Format(intI, "#0") & "," & Format(gudtTNATZ(intI).mintSyoriDate, "00000000") & "," & Format(gudtTNATZ(intI).mintSyoriTime, "00000000") & "," & stBuffer
                    If Not gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, stBuffer) Then Fnc実行後処理_Go = False
                Else
                    gobjCommDB.mstrCSV_Write_File_Name = gstrNGFile
                    If gudtTNATZ(intI).mintERR = 9 Then
                        ' Commas are removed from the collected error text so that it stays one
                        ' CSV field in front of the original line.
                        stBuffer = "未処理エラー," & Format(intI, "#0") & "," & Replace(gudtTNATZ(intI).mstrErr, ",", "") & "," & stBuffer
                    Else
                        stBuffer = "処理エラー," & Format(intI, "#0") & "," & Replace(gudtTNATZ(intI).mstrErr, ",", "") & "," & stBuffer
                    End If
                    If Not gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, stBuffer) Then Fnc実行後処理_Go = False
                    '-------------------------------------------------------------------------------------
                End If
                CntFP.mcntFPintPbar(1) = intI
                Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示
                '---------------------------------------------------
            End If
        End While

        objReader.Close()
        CntFP.mcntFPstrMsg = ""
        Me.CntFP.cntsubFP_Disp(5)
        Call CntFP.Refresh()
        Return Fnc実行後処理_Go
    End Function
    ''' <summary>
    ''' With the store item mapped (Flag 1), the stores come from the file. Otherwise the store
    ''' picker must hold at least one store, and the selected codes are collected into gintTenpo
    ''' from index 1 before the main run.
    ''' </summary>
    Private Function Fnc実行処理() As Boolean
        Dim intI As Integer
        Dim intTENPO As Integer
        Dim blnRC As Boolean
        blnRC = True
        '対象店舗あり
        If gudt項目Data(2).intFlag = 1 Then
            blnRC = Fnc実行処理_Main()  '実行処理
        Else    '自由店舗選択
            If gFrm店舗選択.mintTenpo_Max = 0 Then
                MsgBox("対象店舗が設定されていません。")
                blnRC = False
            Else
                With gFrm店舗選択
                    gintTenpo_max = 0
                    For intI = 0 To .mintTenpo_Max - 1
                        If .mudtTENPO_SET(intI).blnTSEL Then
                            intTENPO = .mudtTENPO_SET(intI).intCd
                            gintTenpo_max = gintTenpo_max + 1
                            ReDim Preserve gintTenpo(gintTenpo_max)
                            gintTenpo(gintTenpo_max) = intTENPO
                        End If
                    Next
                End With
                blnRC = Fnc実行処理_Main()  '実行処理
            End If
        End If
        Return blnRC
    End Function

    ''' <summary>
    ''' Walks rows 1 to the read count, writes rows with code 0 or 1 through FncWrite_Item_main, and
    ''' stamps each with the time it was written. The first failure stops the loop and skips the
    ''' final flush and Fnc実行後処理, so the read file is kept and an error is reported.
    ''' </summary>
    Private Function Fnc実行処理_Main() As Boolean
        Dim blnSTATUS As Boolean    '
        Dim intRead_Co As Integer
        Dim intI As Integer

        blnSTATUS = True
        ' The row count is taken back from the label that FncFile_Check set, so that label must
        ' still hold the read's count when execute starts.
        intRead_Co = lblRead_Co.Text
        gintWrite_Co = 0
        gintTouroku_Co = 0
        gobjCommDB.psbログ出力("実行処理開始しました。")
        '-------------
        CntFP.mcntFPstrMsg = "実行処理中です。"
        Me.CntFP.cntsubFP_Disp(5)
        Call CntFP.Refresh()
        '------------------------
        CntFP.mcntFPintPbar(0) = intRead_Co
        CntFP.mcntFPintPbar(1) = 0
        Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示
        '★TNAT
        gobjTNATZ.mintKaisya = gintIni会社
        gobjTNATZ.mlngTANTO = CntHP.mcntHP_NAME(8)
        gobjTNATZ.mstrPGMID = gstrPGMID
        gobjTNATZ.mintTNMTNO = gintIni端末
        gobjTNATZ.gblnUseDataTanto = True        '

        ' Starts with an empty batch, so the first written row opens a new one.
        Call SubData_New()
        For intI = 1 To intRead_Co   '1    Head
            ' Code 9 rows are skipped, but they still move the progress bar.
            If gudtTNATZ(intI).mintERR < 9 Then
                gintWrite_Co = gintWrite_Co + 1
                If FncWrite_Item_main(intI) Then
                    gudtTNATZ(intI).mintSyoriDate = Format(Now, "yyyyMMdd")
                    gudtTNATZ(intI).mintSyoriTime = Format(Now, "HHmmss")
                Else
                    blnSTATUS = False
                    Exit For
                End If
            Else
            End If
            If gintWrite_Co Mod 100 = 0 Then       '
                lblSyori_Co.Text = Format(gintWrite_Co, "#,##0")      '処理件数
                Call lblSyori_Co.Refresh()         '
            End If
            If gintTouroku_Co Mod 100 = 0 Then      '
                lblTouroku_Co.Text = Format(gintTouroku_Co, "#,##0")      '登録件数
                Call lblTouroku_Co.Refresh()         '
            End If

            'プログレスバー
            CntFP.mcntFPintPbar(1) = intI
            Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示
        Next
        ' Lines still pending after the loop form the last slip and are flushed here, unless a write
        ' failed.
        If blnSTATUS And gintWriteLine > 0 Then
            blnSTATUS = FncTNAT_Write()
            Call SubData_New()
        End If

        lblSyori_Co.Text = Format(gintWrite_Co, "#,##0")      '処理件数
        lblTouroku_Co.Text = Format(gintTouroku_Co, "#,##0")      '登録件数
        '-------------

        CntFP.mcntFPstrMsg = ""
        Me.CntFP.cntsubFP_Disp(5)
        Call CntFP.Refresh()
        '------------------------

        If blnSTATUS Then
            blnSTATUS = Fnc実行後処理()
        End If
        If blnSTATUS Then
            If gblnAutoRun = False Then
                MsgBox("実行処理を終了しました。")
                gobjCommDB.psbログ出力("実行処理を終了しました。")
            Else
                gobjCommDB.psbログ出力("実行処理を終了しました。")
            End If
        Else
            If gblnAutoRun = False Then
                MsgBox("実行中にエラーが発生しました。")
                gobjCommDB.psbログ出力("実行中にエラーが発生しました。")
            Else
                gobjCommDB.psbログ出力("実行中にエラーが発生しました。")
            End If
        End If
        ' Execute is disabled after one run, whether it succeeded or not; running again needs a
        ' reset and a new read.
        Fkey(C_実行) = False '実行後グレー処理
        Call subFkey_Function()
        Return blnSTATUS
    End Function

    ''' <summary>
    ''' Adds row intLine to the current batch, first flushing the batch when the row's line number
    ''' is 999, when the batch already holds gintTADENGYO lines, or when store, kind or slip differ
    ''' from the previous row. Example with gintTADENGYO 100: the 101st line of one slip flushes the
    ''' first 100 and starts a new batch.
    ''' </summary>
    Private Function FncWrite_Item_main(ByVal intLine As Integer) As Boolean
        FncWrite_Item_main = True
        With gudtTNATZ(intLine)
            gintGYO = .mintGYO
            gintData_TENPO = .mintTENPO
            gintData_KUBN = .mintKUBN
            gintData_DENP = .mintDENP
            If .mintGYO = 999 Or gintWriteLine > gintTADENGYO - 1 Then
                FncWrite_Item_main = FncTNAT_Write()
                Call SubData_New()
                Call SubTNAT_Syori(intLine)
            Else
                ' Row 1 has no previous key to compare with, so it always joins the current batch.
                If intLine > 1 Then
                    If gintData_TENPO = gintBack_TENPO And gintData_KUBN = gintBack_KUBN And gintData_DENP = gintBack_DENP Then
                        '次へ
                        Call SubTNAT_Syori(intLine)
                    Else
                        FncWrite_Item_main = FncTNAT_Write()
                        Call SubData_New()
                        Call SubTNAT_Syori(intLine)
                    End If
                Else
                    Call SubTNAT_Syori(intLine)
                End If
            End If
        End With
    End Function
    ''' <summary>
    ''' Counts the line and records its key as the previous key for the next row's comparison.
    ''' </summary>
    Private Sub SubTNAT_Syori(ByVal intLine As Integer)
        gintWriteLine = gintWriteLine + 1
        Call subTNAT_Set(intLine)
        gintBack_TENPO = gintData_TENPO
        gintBack_KUBN = gintData_KUBN
        gintBack_DENP = gintData_DENP
    End Sub
    ''' <summary>
    ''' Empties the batch: gudtM gets no elements, and the key is cleared except for the company.
    ''' </summary>
    Private Sub SubData_New()
        gintWriteLine = 0
        ReDim gudtM(-1)
        gudtKEY.intKAISYA = gintIni会社
        gudtKEY.intTENPO = 0
        gudtKEY.intHTNO = 0
        gudtKEY.intDENP = 0
        gudtKEY.intSEQ = 0
        gudtKEY.intKUBN = 0

    End Sub
    ''' <summary>
    ''' Appends the row at index gintWriteLine, so lines sit at 1 and up and index 0 stays empty.
    ''' Rows with code 1 get intTNAERR 3, and intSKUBN is always 4. The batch key takes the values
    ''' of the last row added.
    ''' </summary>
    Private Sub subTNAT_Set(ByVal intLine As Integer)
        ReDim Preserve gudtM(gintWriteLine)
        With gudtTNATZ(intLine)
            gudtM(gintWriteLine).intLine = .mintGYO
            gudtM(gintWriteLine).intSDATE = .mintSDATE
            gudtM(gintWriteLine).intSTIME = .mintSTIME
            gudtM(gintWriteLine).intTANA = .mintTANA
            gudtM(gintWriteLine).lngTANTO = .mlngTANTO
            gudtM(gintWriteLine).intSIIRE = .mintSIIRE
            gudtM(gintWriteLine).intMAKER = .mintMaker
            gudtM(gintWriteLine).intBUMON = .mintBUMON
            gudtM(gintWriteLine).lngJAN = .mlngJAN
            gudtM(gintWriteLine).intITAK = .mintITAK
            gudtM(gintWriteLine).intTAXKUBN = .mintTAXKUBN
            gudtM(gintWriteLine).decKOSU = .mdecKOSU
            gudtM(gintWriteLine).decDKIN = .mdecDKIN
            gudtM(gintWriteLine).decDKINS = .mdecDKINS
            gudtM(gintWriteLine).decUKIN = .mdecUKIN
            gudtM(gintWriteLine).decUKINS = .mdecUKINS
            gudtM(gintWriteLine).decDKEI = .mdecDKEI
            gudtM(gintWriteLine).decDKEIS = .mdecDKEIS
            gudtM(gintWriteLine).decUKEI = .mdecUKEI
            gudtM(gintWriteLine).decUKEIS = .mdecUKEIS
            gudtM(gintWriteLine).intSKUBN = 4
            gudtM(gintWriteLine).strHINBAN = .mstrHINBAN
            gudtM(gintWriteLine).intCOLONO = .mintCOLONO
            gudtM(gintWriteLine).intSIZENO = .mintSIZENO
            gudtM(gintWriteLine).intKISETU = .mintKISETU
            gudtM(gintWriteLine).strCOLONAME = .mstrCOLOR
            gudtM(gintWriteLine).strSIZENAME = .mstrSSIZE
            If .mintERR = 1 Then
                gudtM(gintWriteLine).intTNAERR = 3
            End If
            gudtKEY.intKAISYA = gintIni会社
            gudtKEY.intTENPO = .mintTENPO
            gudtKEY.intHTNO = .mintHTNO
            gudtKEY.intDENP = .mintDENP
            gudtKEY.intKUBN = .mintKUBN
            gintTouroku_Co = gintTouroku_Co + 1
        End With
    End Sub
    ''' <summary>
    ''' Sends the batch to gobjTNATZ, with mintM_udt_Max set to the last index. Example: 3 lines
    ''' give gudtM(0 to 3), Length 4 and Max 3.
    ''' </summary>
    Private Function FncTNAT_Write() As Boolean
        FncTNAT_Write = True
        '--------------------------------------------------
        gobjTNATZ.mudtM = gudtM
        gobjTNATZ.mintM_udt_Max = gudtM.Length - 1
        gobjTNATZ.mudtKey = gudtKEY   'tnat Primary Key
        FncTNAT_Write = gobjTNATZ.FncTNATZ_Insert_Syori()

    End Function

    ''' <summary>
    ''' Returns the screen to its idle state: the file paths, empty counts, error type on, a note
    ''' when the error file exists, the top-line notes, released locks, a cleared store selection,
    ''' and keys set for a new read.
    ''' </summary>
    Public Sub sub画面初期化()       '新規処理
        txtRead_File.Text = gstrReadFile           '読込ファイル
        txtOK_File.Text = gstrOKFile           '正常ファイル
        txtNG_File.Text = gstrNGFile           'エラーファイル
        lblRead_Co.Text = ""
        lblOK_Co.Text = ""
        lblOKNG_Co.Text = ""
        lblNG_CO.Text = ""
        lblSyori_Co.Text = ""
        ' With error type on, rows that fail a value or master check on the next read get code 1
        ' and are still written.
        rbnERROn.Checked = True
        If System.IO.File.Exists(gstrNGFile) Then
            lblERR_Memo.Text = "エラーデーターがあります。確認してください。"
        Else
            lblERR_Memo.Text = ""
        End If
        If gint1LineFlag = 1 Then
            If gstr種別 = "" Then
                lbl種別.Text = "ファイル種別の行があります。"
            Else
                lbl種別.Text = "ファイル種別の行があります。種別は : " & gstr種別 & " :です。 "
            End If

        Else
            lbl種別.Text = "種別の行はありません。"
        End If
        If gint2LineFlag = 1 Then
            lblヘッド.Text = "ヘダーの行があります。"
        Else
            lblヘッド.Text = "ヘダーの行はありません。"
        End If
        lblTouroku_Co.Text = ""

        ' A reset gives up the locks that a read took, so the next read can open the files.
        If gblnRead_File_Lock Then
            Fs_READ.Close()
            gblnRead_File_Lock = False      'READファイルクローズ中
        End If
        If gblnOK_File_Lock Then
            Fs_OK.Close()
            gblnOK_File_Lock = False      'OKファイルクローズ中
        End If
        If gblnNG_File_Lock Then
            Fs_NG.Close()
            gblnNG_File_Lock = False      'NGファイルクローズ中
        End If
        gFrm店舗選択.mstr名称 = "対象店舗自由"
        gFrm店舗選択.subProc_Ｇ全解除()
        Fkey(C_終了) = True
        Fkey(C_中止) = False

        Fkey(C_表示) = False
        Fkey(C_印字) = False
        Fkey(C_ＰＤＦ) = False
        Fkey(C_ＣＳＶ) = False
        Fkey(C_読込) = True
        Fkey(C_確認) = True
        Fkey(C_検索) = True
        Fkey(C_実行) = False
        Fkey(C_担当) = True
        Fkey(C_設定) = True
        Fkey(C_変更) = True     '定義変更
        Call subFkey_Function()
        CntFP.mcntFPstrMsg = ""
        Me.CntFP.cntsubFP_Disp(5)
        '------------------------------------------------------
        CntFP.mcntFPintPbar(0) = 0
        CntFP.mcntFPintPbar(1) = 0
        Call CntFP.cntsubFP_Disp(6)          'プログレスバー表示
    End Sub
    ''' <summary>
    ''' Gets a PDF file name through pfcCSV_Write_Main in the PDF folder. It shows message 29 on
    ''' status 0, 21 or 22 on statuses 1 and 2, and 20 otherwise, and returns the status; the caller
    ''' opens the report only for 0.
    ''' </summary>
    Private Function subPDFFile_Out() As Integer      'ＰＤＦファイル出力
        Dim intStatus As Integer


        gobjCommDB.mstrCSV_Write_Title = Replace(Replace(gHeaderTitle, ChrW(&H3000), ""), " ", "") & "ＰＤＦ書出し"
        gobjCommDB.mstrCSV_Write_Path = gstrIniPDF_PATH
        gobjCommDB.mstrCSV_Write_Name = Replace(Replace(gHeaderTitle, ChrW(&H3000), ""), " ", "") & "_" & gstrPGMID & ".PDF"
        gobjCommDB.mstrCSV_Write_Filter = "PDFファイル(*.pdf)|*.PDF"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".PDF"
        gobjCommDB.pfcCSV_Write_Main()
        intStatus = gobjCommDB.mintCSV_Write_Status

        Select Case intStatus
            Case 0
                '----------------------------
                With gobjCommDB
                    If .FncGET_MSG(29, 29) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                Me.CntFP.cntsubFP_Disp(5)
            Case 1
                With gobjCommDB
                    If .FncGET_MSG(21, 21) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                End With
            Case 2
                With gobjCommDB
                    If .FncGET_MSG(22, 22) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                End With
            Case Else

                With gobjCommDB
                    If .FncGET_MSG(20, 20) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                End With
                '--------------------------------------------------

        End Select
        Return intStatus
    End Function

End Class
