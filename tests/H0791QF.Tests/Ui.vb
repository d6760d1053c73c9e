Imports System.Reflection
Imports Oracle.DataAccess.Client

''' <summary>
''' Drives the program as a user would: starts the main screen on fresh globals, presses its keys and
''' answers, in order, the modal windows that a step opens.
''' </summary>
Friend Module Ui
    Friend ReadOnly Work As String = "/tmp/H0791QF"
    ''' <summary>Where the printer stand-in (stubs/printer/start.sh) writes each printed job.</summary>
    Friend ReadOnly Printed As String = If(Environment.GetEnvironmentVariable("H0791QF_PRINT_OUT"), "/tmp/h0791qf-print")
    ''' <summary>Title and text of each modal window met.</summary>
    Friend ReadOnly Seen As New List(Of String)
    Private ReadOnly mAnswers As New Queue(Of Action(Of Form))
    Private ReadOnly mHandled As New HashSet(Of Form)
    <ThreadStatic> Private mTimer As Timer

    ''' <summary>Queues the answers to the next modal windows; one not answered is closed with OK.</summary>
    Friend Sub Answer(ParamArray answers() As Action(Of Form))
        For Each a In answers
            mAnswers.Enqueue(a)
        Next
        If mTimer Is Nothing Then
            mTimer = New Timer With {.Interval = 150}
            AddHandler mTimer.Tick, AddressOf subTick
            mTimer.Start()
        End If
    End Sub

    Private Sub subTick(sender As Object, e As EventArgs)
        mHandled.RemoveWhere(Function(f) Not f.Visible)
        Dim frm As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not mHandled.Contains(f))
        If frm Is Nothing Then Exit Sub
        mHandled.Add(frm)
        Dim fld As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Seen.Add(frm.Text & If(fld Is Nothing, "", ":" & fld.GetValue(frm)))
        Try
            If mAnswers.Count > 0 Then
                mAnswers.Dequeue()(frm)
            Else
                Click("OK")(frm)
            End If
        Catch ex As Exception
            Seen.Add("ERROR " & ex.ToString())
            frm.Close()
        End Try
    End Sub

    Friend Function Click(strText As String) As Action(Of Form)
        Return Sub(frm) All(frm).OfType(Of Button)().First(Function(b) b.Text = strText).PerformClick()
    End Function

    ''' <summary>Types a path into a file dialog and opens or saves it.</summary>
    Friend Function FileName(strPath As String) As Action(Of Form)
        Return Sub(frm)
                   frm.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = strPath
                   frm.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    Friend Function All(ctl As Control) As IEnumerable(Of Control)
        Return ctl.Controls.Cast(Of Control).SelectMany(Function(c) (New Control() {c}).Concat(All(c)))
    End Function

    ''' <summary>
    ''' Fresh globals, settings (unless the test prepared them and its answers), sample files and slip
    ''' table, then the main screen shown.
    ''' </summary>
    Friend Function StartMain(Optional strCsv As String = "TANA.CSV", Optional blnPrepared As Boolean = False) As StockTakeImportForm
        Seen.Clear()
        If Not blnPrepared Then mAnswers.Clear()
        Answer()
        gobjCommDB = New clsCommDB.mclsCommDB
        mcnnMate = New OracleConnection
        gobjTenpo = New clsTENPO.mclsTENPO
        gobjBumon = New clsBUMON.mclsBUMON
        gobjTanto = New clsTANTO.mclsTANTO
        gobjSystm = New clsSYSTM.mclsSYSTM
        gobjMaker = New clsMAKER.mclsMAKER
        gobjClass = New clsCLASS.mclsCLASS
        gobjHinban = New clsHINBAN.mclsHINBAN
        gobjSname = New clsSNAME.mclsSNAME
        gobjSiire = New clsSIIRE.mclsSIIRE
        gobjSyohn = New clsSYOHN.mclsSYOHN
        gobjTaxMF = New clsTAXMF.mclsTAXMF
        gobjPassWord = New cls共通.mFrmPassWord
        gobjJan = New cls共通.mClsＪＡＮ管理
        gFrm店舗選択 = New Frm店舗選択.mFrm店舗選択
        gobj共通TAX = New cls共通.mclsTAX
        gobjTNATZ = New clsTNAT.ClsTNAT
        gdtbTenpo = New DataTable : gdtbBumon = New DataTable : gdtbMaker = New DataTable : gdtbClass = New DataTable
        gdtbSiire = New DataTable : gdtbHinban = New DataTable : gdtbTanto = New DataTable : gdtbSname = New DataTable
        gudtTNATZ = Nothing
        If Not blnPrepared Then CopyIni(Application.StartupPath)
        If strCsv IsNot Nothing Then PrepareWork(strCsv)
        Sql("DELETE FROM TNATZ")
        Dim frm As New StockTakeImportForm
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Friend ReadOnly TestDir As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>The shipped settings and definition, beside the program.</summary>
    Friend Sub CopyIni(strProgramDir As String)
        Directory.CreateDirectory(Path.Combine(strProgramDir, "INI"))
        For Each strFile In Directory.GetFiles(Path.Combine(TestDir, "INI"))
            File.Copy(strFile, Path.Combine(strProgramDir, "INI", Path.GetFileName(strFile)), True)
        Next
    End Sub

    ''' <summary>The shipped settings and definition beside the program, with one text of the settings replaced.</summary>
    Friend Sub ChangeSettings(strFrom As String, strTo As String)
        Dim enc = Text.Encoding.GetEncoding("Shift_JIS")
        Dim strIni As String = Path.Combine(Application.StartupPath, "INI", "H0791QF_初期設定.xml")
        CopyIni(Application.StartupPath)
        File.WriteAllText(strIni, File.ReadAllText(strIni, enc).Replace(strFrom, strTo), enc)
    End Sub

    ''' <summary>Empty work and printed folders, with strCsv of the test data, if any, as the read file.</summary>
    Friend Sub PrepareWork(strCsv As String)
        If Directory.Exists(Work) Then Directory.Delete(Work, True)
        For Each strDir In {"READ_FILE", "READ_OK_FILE", "READ_NG_FILE", "CSV", "PDF", "LOG"}
            Directory.CreateDirectory(Path.Combine(Work, strDir))
        Next
        For Each strFile In Directory.GetFiles(Printed)
            File.Delete(strFile)
        Next
        If strCsv <> "" Then File.Copy(Path.Combine(TestDir, "data", strCsv), Path.Combine(Work, "READ_FILE", "TANA.CSV"))
    End Sub

    Friend Sub Key(frm As StockTakeImportForm, intKey As Integer)
        frm.CntFP.cntFkey_Down_Chk(intKey)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A key as the keyboard sends it: a key-down message posted to the window's focused control, the
    ''' innermost active one (with no window manager, focus is not given back after a dialog).
    ''' </summary>
    Friend Sub Press(frm As Form, key As Keys)
        Dim ctl As Control = frm
        Do While TypeOf ctl Is ContainerControl AndAlso CType(ctl, ContainerControl).ActiveControl IsNot Nothing
            ctl = CType(ctl, ContainerControl).ActiveControl
        Loop
        Dim swf As Assembly = GetType(Control).Assembly
        Dim typMsg As Type = swf.GetType("System.Windows.Forms.Msg")
        swf.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", BindingFlags.NonPublic Or BindingFlags.Static, Nothing,
                                                             {GetType(IntPtr), typMsg, GetType(IntPtr), GetType(IntPtr)}, Nothing) _
            .Invoke(Nothing, {ctl.Handle, [Enum].ToObject(typMsg, &H100), New IntPtr(key), IntPtr.Zero})
        Application.DoEvents()
    End Sub

    ''' <summary>Shift+F9: edits the definition screen and saves it with F12.</summary>
    Friend Sub ChangeDefinition(frm As StockTakeImportForm, edit As Action)
        Answer(Sub(f)
                   edit()
                   CType(f, FrmH0791QF_変更).CntFP.cntFkey_Down_Chk(12)
               End Sub)
        Key(frm, 21)
    End Sub

    Friend Function Connect() As OracleConnection
        Dim cnn As New OracleConnection
        cnn.ConnectionString = "User Id=h0791qf;Password=h0791qf;Data Source=127.0.0.1:55432/h0791qf"
        cnn.Open()
        Return cnn
    End Function

    ''' <summary>Runs one statement on the sample database and returns its first value.</summary>
    Friend Function Sql(strSQL As String) As Object
        Using cnn = Connect(), cmd As New OracleCommand(strSQL, cnn)
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
