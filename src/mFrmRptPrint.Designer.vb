<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mFrmRptPrint
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Viewer1 = New GrapeCity.ActiveReports.Viewer.Win.Viewer()
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
        Me.SuspendLayout()
        '
        'Viewer1
        '
        Me.Viewer1.BackColor = System.Drawing.SystemColors.Control
        Me.Viewer1.Location = New System.Drawing.Point(0, 0)
        Me.Viewer1.Name = "Viewer1"
        Me.Viewer1.ReportViewer.CurrentPage = 0
        Me.Viewer1.ReportViewer.MultiplePageCols = 3
        Me.Viewer1.ReportViewer.MultiplePageRows = 2
        Me.Viewer1.ReportViewer.ViewType = GrapeCity.Viewer.Common.Model.ViewType.[Single]
        Me.Viewer1.Size = New System.Drawing.Size(992, 716)
        Me.Viewer1.TabIndex = 0
        Me.Viewer1.TableOfContents.Text = "Table Of Contents"
        Me.Viewer1.TableOfContents.Width = 200
        Me.Viewer1.Toolbar.ToolStrip.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'PdfExport1
        '
        Me.PdfExport1.Security.Permissions = CType((((((((((GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAccessibleTextExtraction Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAssembleDocument) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowExtractContents) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowFillIn) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowHighResolutionPrinting) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyAnnotations) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyContents) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowPrinting) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowScreenReaders) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.NoPermissions), GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions)
        '
        'mFrmRptPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 716)
        Me.ControlBox = False
        Me.Controls.Add(Me.Viewer1)
        Me.Name = "mFrmRptPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Viewer1 As GrapeCity.ActiveReports.Viewer.Win.Viewer
    Friend WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
End Class
