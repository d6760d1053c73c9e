Imports System.IO
Imports Oracle.DataAccess.Client

Namespace clsCommDB
    ''' <summary>
    ''' The program's common class: start-up settings, the database connection, system date, document
    ''' numbers, logs, messages and the read and write file dialogs.
    ''' </summary>
    Public Class mclsCommDB

        ''' <summary>
        ''' The start-up settings as stored in the XML settings file. pfc共通開始 reads them and psb共通終了
        ''' writes them back with the same serializer.
        ''' </summary>
        Public Structure XmlData
            Public Xml会社 As Integer
            Public Xml店舗 As Integer
            Public Xml名称 As String
            Public Xml端末 As Integer
            Public Xml端末名称 As String
            Public Xml担当者 As Long
            Public Xml複数起動 As Integer
            ''' <summary>Connection string: User Id=..;Password=..;Data Source=host:port/database</summary>
            Public Xmlオラクル As String
            Public XmlCSV_READ_PATH As String
            Public XmlCSV_READ_PATHLast As String
            Public XmlCSV_READ_Last As Integer
            Public XmlCSV_WRITE_PATH As String
            Public XmlCSV_WRITE_PATHLast As String
            Public XmlCSV_WRITE_Last As Integer
            Public XmlEXCEL_PATH As String
            Public XmlPDF_PATH As String
            Public XmlLOG_PATH As String
            ''' <summary>Prefix of the log file names.</summary>
            Public XmlLOG As String
            Public Xml端末Level As Integer
            Public Xml担当Level As Integer
            Public XmlメンテMode As Integer
            Public Xml実行チェック As Boolean
            Public XmlSuperPassWord As Integer
            Public XmlPrintNo As Integer
            Public Xml検索 As Integer
            Public Xml処理店舗 As Integer
            Public Xmlプリンター As String
            Public Xml週開始曜日 As Integer
            Public Xml下代表示 As Integer
            Public XmlTotalPage As Integer
            Public Xml画面解像度 As Integer
            ''' <summary>A shared system folder, searched first for definition files when set.</summary>
            Public XmlSYSTEM_DIR As String
        End Structure

        ''' <summary>
        ''' Appended to mstrPATH, which must be set before pfc共通開始 or psb共通終了 runs. It starts with a
        ''' backslash, so mstrPATH is expected without a trailing one.
        ''' </summary>
        Public Const mstrINI_File As String = "\INI\H0791QF_初期設定.xml"
        Public mstrPATH As String
        ''' <summary>
        ''' Filled by pfc共通開始 and read elsewhere, for example for the company code that the counter
        ''' and master queries use.
        ''' </summary>
        Public Xml初期設定 As XmlData
        ''' <summary>1 when a system folder is set (mstrSYSTEM_DIR), else 0.</summary>
        Public gintSYS_TYPE As Integer
        Public mstrSYSTEM_DIR As String
        Public mcnnMate As OracleConnection

        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mintPrintSEQ_999 As Integer
        Public mstrMsg_1 As String

        Public mstrCSV_Read_Title As String
        Public mstrCSV_Read_Path As String
        Public mstrCSV_Read_File_Name As String
        Public mstrCSV_Read_Name As String
        ''' <summary>0 chosen, 1 no such file, 2 file in use, 3 cancelled.</summary>
        Public mintCSV_Read_Status As Integer

        Public mstrCSV_Write_Title As String
        Public mstrCSV_Write_Path As String
        Public mstrCSV_Write_Name As String
        Public mstrCSV_Write_Filter As String
        Public mstrCSV_Write_Filter_Chk As String
        Public mstrCSV_Write_File_Name As String
        ''' <summary>0 chosen, 1 wrong extension, 2 file in use, 3 cancelled.</summary>
        Public mintCSV_Write_Status As Integer

        ''' <summary>
        ''' The settings file, the log and written CSV lines all use Shift_JIS.
        ''' </summary>
        Private ReadOnly mShift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Private ReadOnly mserializer As New System.Xml.Serialization.XmlSerializer(GetType(XmlData))

        ''' <summary>Reads the start-up settings; False when the file is missing or unreadable.</summary>
        Public Function pfc共通開始(ByVal objDummy As Object) As Boolean
            ' Any failure, such as a missing file or malformed XML, returns False and leaves
            ' Xml初期設定 and the system-folder fields unchanged.
            Try
                Using reader As New StreamReader(mstrPATH & mstrINI_File, mShift_JIS)
                    Xml初期設定 = CType(mserializer.Deserialize(reader), XmlData)
                End Using
            Catch ex As Exception
                Return False
            End Try
            ' Reached only after a successful read, so gintSYS_TYPE follows the settings just
            ' loaded. Nothing and an empty string both count as no folder.
            mstrSYSTEM_DIR = Xml初期設定.XmlSYSTEM_DIR
            gintSYS_TYPE = If(String.IsNullOrEmpty(mstrSYSTEM_DIR), 0, 1)
            Return True
        End Function

        ''' <summary>Writes the settings back, with the last staff, levels and paths.</summary>
        Public Sub psb共通終了()
            ' Overwrites the file (append False) with what Xml初期設定 holds now, so changes made to
            ' it in memory since start-up are kept.
            Using writer As New StreamWriter(mstrPATH & mstrINI_File, False, mShift_JIS)
                mserializer.Serialize(writer, Xml初期設定)
            End Using
        End Sub

        ''' <summary>
        ''' Builds mcnnMate from the settings' connection string, so pfc共通開始 must have run first. On
        ''' failure the error is logged and False is returned.
        ''' </summary>
        Public Function pfcDBOpen() As Boolean
            Try
                mcnnMate = New OracleConnection
                mcnnMate.ConnectionString = Xml初期設定.Xmlオラクル
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                psbログ出力ERR_LOG("clsCommDB", "データベースに接続できませんでした。", ex)
                Return False
            End Try
        End Function

        Public Sub pfcGetSysdate()
            ' Takes the date and time from the database clock, not the PC's, stored as integers. A
            ' time of 09:30:05 becomes 93005, because the leading zero is lost in the conversion.
            Dim row As DataRow = fncSelect(mcnnMate, "SELECT TO_CHAR(CURRENT_TIMESTAMP, 'YYYYMMDD') AS D, TO_CHAR(CURRENT_TIMESTAMP, 'HH24MISS') AS T").Rows(0)
            mintSYSDATE = row("D")
            mintSYSDATE_Time = row("T")
        End Sub

        ''' <summary>Takes the next document number from the database counter.</summary>
        Public Sub pfcGetRrinrSEQ_999()
            ' Advances the company's counter and reads the new value back in one statement,
            ' wrapping to 1 after 99999999. MOD(99999999, 99999999) + 1 = 1, while 41 becomes 42.
            mintPrintSEQ_999 = fncSelect(mcnnMate, "UPDATE PRINTSEQ SET SEQ = MOD(SEQ, 99999999) + 1 WHERE KAISYA = :KAISYA RETURNING SEQ",
                                         ":KAISYA", Xml初期設定.Xml会社).Rows(0)("SEQ")
        End Sub

        Public Sub psbログ出力(ByVal strMsg As String)
            Try
                ' Writes one file per day, named prefix_yyyyMMdd.log under XmlLOG_PATH, and
                ' creates the folder when it is missing. Each line starts with a time stamp and a
                ' comma.
                Directory.CreateDirectory(Xml初期設定.XmlLOG_PATH)
                File.AppendAllText(Path.Combine(Xml初期設定.XmlLOG_PATH, Xml初期設定.XmlLOG & "_" & Format(Now, "yyyyMMdd") & ".log"),
                                   Format(Now, "yyyy/MM/dd HH:mm:ss") & "," & strMsg & vbCrLf, mShift_JIS)
            Catch ex As Exception
                ' A log that can't be written doesn't stop the work.
            End Try
        End Sub

        Public Sub psbログ出力ERR_LOG(ByVal strPGMID As String, ByVal strMsg As String, ByVal ex As Exception)
            ' Lines read ERR,program,message, plus the exception's message when one is given.
            psbログ出力("ERR," & strPGMID & "," & strMsg & If(ex Is Nothing, "", "," & ex.Message))
        End Sub

        ''' <summary>Reads the first message numbered intFrom to intTo into mstrMsg_1.</summary>
        Public Function FncGET_MSG(ByVal intFrom As Integer, ByVal intTo As Integer) As Boolean
            ' Only the lowest-numbered message in the range is kept. With none, mstrMsg_1 is
            ' emptied and False is returned.
            Dim dt As DataTable = fncSelect(mcnnMate, "SELECT MSG FROM MSGMF WHERE NO BETWEEN :NOFROM AND :NOTO ORDER BY NO", ":NOFROM", intFrom, ":NOTO", intTo)
            mstrMsg_1 = If(dt.Rows.Count = 0, "", dt.Rows(0)("MSG").ToString())
            Return dt.Rows.Count > 0
        End Function

        ''' <summary>
        ''' Shows the open dialog set up from the mstrCSV_Read_* fields and reports the outcome
        ''' through mintCSV_Read_Status. The chosen path is stored in mstrCSV_Read_File_Name only
        ''' when the status is 0.
        ''' </summary>
        Public Sub pfcCSV_READ_Main()
            If gobjReadFD Is Nothing Then gobjReadFD = New OpenFileDialog
            With gobjReadFD
                .Title = mstrCSV_Read_Title
                .InitialDirectory = mstrCSV_Read_Path
                .FileName = mstrCSV_Read_File_Name
                .Filter = "CSVファイル(" & mstrCSV_Read_Name & ")|" & mstrCSV_Read_Name & "|すべてのファイル(*.*)|*.*"
                ' Existence is checked after the dialog closes, so a missing file gives status 1
                ' instead of the dialog's own prompt.
                .CheckFileExists = False
                If .ShowDialog() <> DialogResult.OK Then
                    mintCSV_Read_Status = 3
                ElseIf Not File.Exists(.FileName) Then
                    mintCSV_Read_Status = 1
                ElseIf Not fncFile_Free(.FileName, FileAccess.Read) Then
                    mintCSV_Read_Status = 2
                Else
                    mstrCSV_Read_File_Name = .FileName
                    mintCSV_Read_Status = 0
                End If
            End With
        End Sub

        ''' <summary>
        ''' Works like the read dialog, but the name must end with mstrCSV_Write_Filter_Chk,
        ''' compared without case, so "OUT.csv" passes ".CSV". On success the folder is kept in
        ''' mstrCSV_Write_Path as the start folder for the next call.
        ''' </summary>
        Public Sub pfcCSV_Write_Main()
            If gobjWriteFD Is Nothing Then gobjWriteFD = New SaveFileDialog
            With gobjWriteFD
                .Title = mstrCSV_Write_Title
                .InitialDirectory = mstrCSV_Write_Path
                .FileName = mstrCSV_Write_Name
                .Filter = mstrCSV_Write_Filter
                ' There is no overwrite prompt, so an existing file is accepted if it can be
                ' opened exclusively.
                .OverwritePrompt = False
                If .ShowDialog() <> DialogResult.OK Then
                    mintCSV_Write_Status = 3
                ElseIf Not .FileName.ToUpperInvariant().EndsWith(mstrCSV_Write_Filter_Chk.ToUpperInvariant()) Then
                    mintCSV_Write_Status = 1
                ElseIf File.Exists(.FileName) AndAlso Not fncFile_Free(.FileName, FileAccess.ReadWrite) Then
                    mintCSV_Write_Status = 2
                Else
                    mstrCSV_Write_File_Name = .FileName
                    mstrCSV_Write_Path = Path.GetDirectoryName(.FileName)
                    mintCSV_Write_Status = 0
                End If
            End With
        End Sub

        ''' <summary>
        ''' Opens the file with no sharing and closes it at once. An IOException, as when another
        ''' process holds the file, is taken to mean busy.
        ''' </summary>
        Private Function fncFile_Free(ByVal strFile As String, ByVal access As FileAccess) As Boolean
            Try
                File.Open(strFile, FileMode.Open, access, FileShare.None).Close()
                Return True
            Catch ex As IOException
                Return False
            End Try
        End Function

        ''' <summary>Writes one line to mstrCSV_Write_File_Name: False starts the file, True appends.</summary>
        Public Function pfcCSV_Write_Item(ByVal strPGMID As String, ByVal blnAppend As Boolean, ByVal strData As String) As Boolean
            Try
                ' Each call opens and closes the file, so an export reopens it once per line. A
                ' failure is logged with the file name and returns False.
                Using writer As New StreamWriter(mstrCSV_Write_File_Name, blnAppend, mShift_JIS)
                    writer.WriteLine(strData)
                End Using
                Return True
            Catch ex As Exception
                psbログ出力ERR_LOG(strPGMID, mstrCSV_Write_File_Name, ex)
                Return False
            End Try
        End Function

    End Class
End Namespace
