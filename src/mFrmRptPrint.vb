' Shows, prints or exports RptH0791QF_Out according to gintPrintType, which must be set before the
' form loads. For preview, a helper thread marshals the report build back onto the viewer's
' thread. Direct print runs the report and sends it to a matching installed printer or to the
' default printer with dialogs. PDF mode runs the report and writes it to
' gobjCommDB.mstrCSV_Write_File_Name, and both direct print and PDF close the form straight away.
' Invalidated sizes the window from gobj画面, Shown adds print and close buttons to the viewer
' toolbar, and the button clicks and the F1 and F9 keys lead to Close or subPRINT_Go.
Imports System.Threading
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports.Viewer
Imports GrapeCity.ActiveReports.Viewer.Win
Imports GrapeCity.Viewer.Common

Public Class mFrmRptPrint
    Const mstrPGMID = "mFrmRptPrint"

    Private WithEvents btnEnd As New ToolStripButton("F1 終了")
    Private WithEvents btnPrint As New ToolStripButton("F9 印刷")


    ''' <summary>
    ''' Handles every invalidation, not just the first, so size and zoom are reapplied on each
    ''' repaint; when rptview_c is defined, only the zoom is set.
    ''' </summary>
    Private Sub mFrmRptPrint_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles MyBase.Invalidated

#If rptview_c Then
#Else
        With gobj画面
            .Pint画面解像度 = gobjCommDB.Xml初期設定.Xml画面解像度
            .sub画面Check()

            Select Case .PintStartPosition
                Case 0
                    Me.StartPosition = FormStartPosition.CenterScreen
                Case 1
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Location = New Point(0, 0)
                Case Else
                    '想定外
            End Select
            Me.Size = New Size(.PintFrmWidth, .PintFrmHeight)
            Viewer1.Height = .PintVewHeight
            Viewer1.Width = .PintVewWidth

        End With
#End If


        Viewer1.ReportViewer.Zoom = gobj画面.PdecZoom  'プレビュー画面の表示サイズ

    End Sub

    Private Sub mFrmRptPrint_get_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gobjCommDB.pfcGetSysdate()
        gobjCommDB.pfcGetRrinrSEQ_999()                      ''デバック用連番

        Select Case gintPrintType
            Case 1 'プレビュー

                ' The report is built through subReportThread, which hands the work back to the UI thread.
                ' It therefore runs once the UI thread is free, normally after Load returns, so
                ' the log line below is written before the report exists.
                Dim thdReport As Thread
                ' IsBackground stops this thread from keeping the process alive at exit; its only
                ' work is the Invoke in subReportThread.
                thdReport = New Thread(New ThreadStart(AddressOf subReportThread))
                thdReport.IsBackground = True
                thdReport.SetApartmentState(ApartmentState.STA)
                thdReport.Start()


                gobjCommDB.psbログ出力("mFrmRptPrint," & Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "プレビュー ,文書管理連番 :" & Format(gobjCommDB.mintPrintSEQ_999, "00000000") & ",担当者 : " & Format(glngIni担当者, "####0"))


            Case 2 '即印字
                Dim rptOut As New RptH0791QF_Out

                Dim blnPrint As Boolean = False

                Viewer1.Document = rptOut.Document

                ' A blank gstrPrinterNm keeps the configured printer; otherwise the global
                ' gstrIniプリンター is replaced, which also affects later prints.
                If Trim(gstrPrinterNm) = "" Then
                Else
                    gstrIniプリンター = gstrPrinterNm
                End If


                'No.031 setting printer
                If gstrIniプリンター = "" Or gstrIniプリンター = "NON" Then

                    rptOut.Run(False)

                    GrapeCity.ActiveReports.PrintExtension.Print(rptOut.Document, True, True)

                Else
                    'プリンター制御
                    Dim strInstalledNm As String
                    Try
                        ' Prints silently only when an installed printer name equals gstrIniプリンター
                        ' exactly, and the GoTo leaves the loop at the first match; if no name
                        ' matches, it falls back to printing with dialogs, as for NON.
                        For Each strInstalledNm In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                            If strInstalledNm = gstrIniプリンター Then


                                rptOut.Document.Printer.PrinterName = gstrIniプリンター

                                rptOut.Run(False)

                                GrapeCity.ActiveReports.PrintExtension.Print(rptOut.Document, False, False)

                                blnPrint = True

                                GoTo StopLoop_PrinterName
                            End If
                        Next
StopLoop_PrinterName:
                        If blnPrint = False Then

                            rptOut.Run(False)

                            GrapeCity.ActiveReports.PrintExtension.Print(rptOut.Document, True, True)
                        End If

                    Finally
                    End Try
                End If

                ' Closing inside Load means the viewer is not left open in this mode.
                Me.Close()


                gobjCommDB.psbログ出力("mFrmRptPrint," & Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "即印字 ,文書管理連番 :" & Format(gobjCommDB.mintPrintSEQ_999, "00000000") & ",担当者 : " & Format(glngIni担当者, "####0"))


            Case 3 'ＰＤＦ
                Dim rptOut As New RptH0791QF_Out

                Viewer1.Document = rptOut.Document

                rptOut.Run()

                ' Exports every page of the finished document to the path held in
                ' gobjCommDB.mstrCSV_Write_File_Name.
                PdfExport1.Export(rptOut.Document, gobjCommDB.mstrCSV_Write_File_Name)

                Me.Close()
                gobjCommDB.psbログ出力("mFrmRptPrint," & Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "ＰＤＦ ,文書管理連番 :" & Format(gobjCommDB.mintPrintSEQ_999, "00000000") & ",担当者 : " & Format(glngIni担当者, "####0"))


        End Select

    End Sub

    Private Sub subReportThread()


        '' Thread から別の Thread を起動
        Me.Viewer1.Invoke(New CreatereportDelegate(AddressOf subCreateRun))


    End Sub

    Public Delegate Sub CreatereportDelegate()


    Private Sub subCreateRun()

        Dim rptOut As New RptH0791QF_Out

        Viewer1.Document = rptOut.Document

        ' A gintIniTotalPage of 1 passes True to Run; any other value uses the default overload.
        ' The document is already attached to the viewer, so the pages appear there.
        If gintIniTotalPage = 1 Then
            rptOut.Run(True)
        Else
            rptOut.Run()
        End If


    End Sub

    Private Sub rptmFrmRptPrint_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        With Me
            .StartPosition = FormStartPosition.CenterScreen
            .MaximizeBox = False
            .MinimizeBox = False
            .FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
            .BringToFront()
        End With

        ' Shown fires only the first time the form is displayed, so the two buttons are added to
        ' the toolbar once.
        Dim ts As ToolStrip = Viewer1.Toolbar.ToolStrip
        ts.Items.Add(Me.btnPrint)
        ts.Items.Add(Me.btnEnd)

    End Sub

    ' F1キー LogOut
    Private Sub Viewer1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Viewer1.KeyDown
        If e.KeyCode = Keys.F1 Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F9 Then
            subPRINT_Go()
        End If

    End Sub

    '印刷ボタンをクリック
    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        subPRINT_Go()

    End Sub
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the document already in the viewer after the user picks a printer, then closes the
    ''' form; cancelling the dialog leaves the form open.
    ''' </summary>
    Private Sub subPRINT_Go()


        Me.Refresh()


        Dim dlg As New PrintDialog()
        dlg.Document = Viewer1.Document.Printer
        dlg.AllowPrintToFile = False
        ' A page range is offered only for more than one page and defaults to the whole report,
        ' for example pages 1 to 3 of a three-page report.
        If 1 < Viewer1.Document.Pages.Count Then
            dlg.AllowSomePages = True
            dlg.PrinterSettings.PrintRange = Printing.PrintRange.SomePages
            dlg.PrinterSettings.FromPage = 1
            dlg.PrinterSettings.ToPage = Viewer1.Document.Pages.Count
        End If

        If dlg.ShowDialog() = DialogResult.OK Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Me.Refresh()
            'ActiveReports7
            'OverLoad有り
            GrapeCity.ActiveReports.PrintExtension.Print(Viewer1.Document, False, False)
            Me.Cursor = Cursors.Default

            dlg = Nothing

            Me.Close()

        End If

        dlg = Nothing


    End Sub

    ' Handler for endprint event. 
    Private Sub onEndPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        Me.Close()
    End Sub

End Class
