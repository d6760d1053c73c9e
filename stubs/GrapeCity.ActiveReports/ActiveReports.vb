' Plain stand-in for the GrapeCity ActiveReports report engine, which no registry here serves. It
' lays out nothing itself: a report hands it lines of text, Run cuts them into pages, the viewer
' shows those pages' text, printing draws it through a PrintDocument, and the PDF export writes it
' with PDFsharp and the IPA Gothic font of Debian's fonts-ipafont. Only the members that the
' program calls are here.
Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace GrapeCity.ActiveReports

    Public Class FetchEventArgs
        Inherits EventArgs
        Public EOF As Boolean = True
    End Class

    ''' <summary>The report: ReportStart once, then FetchData for each detail line until EOF.</summary>
    Public Class SectionReport
        Public Event ReportStart(ByVal sender As Object, ByVal e As EventArgs)
        Public Event FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)
        Public ReadOnly Document As New GrapeCity.ActiveReports.Document.SectionDocument
        Public ReadOnly PageHeader As New List(Of String)
        Public Detail As String = ""
        Public LinesPerPage As Integer = 40

        Public Sub Run()
            Run(False)
        End Sub

        Public Sub Run(ByVal syncDocument As Boolean)
            Dim lines As New List(Of String)
            Document.Pages.Clear()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            Do
                Dim args As New FetchEventArgs
                RaiseEvent FetchData(Me, args)
                If args.EOF Then Exit Do
                lines.Add(Detail)
            Loop
            Dim intLine As Integer = 0
            Do
                Dim page As New List(Of String)(PageHeader)
                page.AddRange(lines.GetRange(intLine, Math.Min(LinesPerPage, lines.Count - intLine)))
                Document.Pages.Add(page)
                intLine += LinesPerPage
            Loop While intLine < lines.Count
            Document.OnChanged()
        End Sub
    End Class

    Public Module PrintExtension
        ''' <summary>Prints the pages through the document's PrintDocument, after the print dialog when asked.</summary>
        Public Sub Print(ByVal doc As GrapeCity.ActiveReports.Document.SectionDocument, ByVal showPrintDialog As Boolean, ByVal showProgressDialog As Boolean)
            If showPrintDialog Then
                Using dlg As New PrintDialog()
                    dlg.Document = doc.Printer
                    If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                End Using
            End If
            doc.Printer.Print()
        End Sub
    End Module

End Namespace

Namespace GrapeCity.ActiveReports.Document

    Public Class SectionDocument
        Public ReadOnly Pages As New List(Of List(Of String))
        Public ReadOnly Printer As New Printer(Me)
        Public Event Changed As EventHandler

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class Printer
        Inherits PrintDocument
        Private ReadOnly mDoc As SectionDocument
        Private mintPage As Integer

        Friend Sub New(ByVal doc As SectionDocument)
            mDoc = doc
        End Sub

        Public Property PrinterName As String
            Get
                Return PrinterSettings.PrinterName
            End Get
            Set(ByVal value As String)
                PrinterSettings.PrinterName = value
            End Set
        End Property

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            mintPage = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If mintPage < mDoc.Pages.Count Then
                Using fnt As New Font(FontFamily.GenericMonospace, 9)
                    e.Graphics.DrawString(String.Join(vbLf, mDoc.Pages(mintPage)), fnt, Brushes.Black, e.MarginBounds.Location)
                End Using
            End If
            mintPage += 1
            e.HasMorePages = mintPage < mDoc.Pages.Count
        End Sub
    End Class

End Namespace

Namespace GrapeCity.Viewer.Common.Model
    Public Enum ViewType
        [Single]
        Multiple
        Continuous
    End Enum
End Namespace

Namespace GrapeCity.ActiveReports.Viewer.Win

    ''' <summary>
    ''' These settings are plain fields the stub viewer never reads, unlike the ActiveReports
    ''' viewer, where setting Zoom, CurrentPage or ViewType changes the view.
    ''' </summary>
    Public Class ReportViewerSettings
        Public Zoom As Single = 1
        Public CurrentPage As Integer
        Public MultiplePageCols As Integer
        Public MultiplePageRows As Integer
        Public ViewType As GrapeCity.Viewer.Common.Model.ViewType
    End Class

    Public Class TableOfContentsSettings
        Public Text As String
        Public Width As Integer
    End Class

    Public Class ToolbarSettings
        Public ReadOnly ToolStrip As New ToolStrip With {.Dock = DockStyle.Top}
    End Class

    ''' <summary>Shows the text of the document's pages, one after another.</summary>
    Public Class Viewer
        Inherits UserControl
        Public ReadOnly ReportViewer As New ReportViewerSettings
        Public ReadOnly TableOfContents As New TableOfContentsSettings
        Public ReadOnly Toolbar As New ToolbarSettings
        Private ReadOnly mtxtPages As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
                                                        .WordWrap = False, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 10)}
        Private mDoc As GrapeCity.ActiveReports.Document.SectionDocument

        Public Sub New()
            Controls.Add(mtxtPages)
            Controls.Add(Toolbar.ToolStrip)
            ' A key typed in the page box is the viewer's own KeyDown, as in the real viewer.
            AddHandler mtxtPages.KeyDown, Sub(sender, e) OnKeyDown(e)
        End Sub

        Public Property Document As GrapeCity.ActiveReports.Document.SectionDocument
            Get
                Return mDoc
            End Get
            Set(ByVal value As GrapeCity.ActiveReports.Document.SectionDocument)
                If mDoc IsNot Nothing Then RemoveHandler mDoc.Changed, AddressOf subShow
                mDoc = value
                AddHandler mDoc.Changed, AddressOf subShow
                subShow(Nothing, Nothing)
            End Set
        End Property

        ''' <summary>The pages' text as shown.</summary>
        Public ReadOnly Property PagesText As String
            Get
                Return mtxtPages.Text
            End Get
        End Property

        Private Sub subShow(ByVal sender As Object, ByVal e As EventArgs)
            Dim pages As New List(Of String)
            For Each page As List(Of String) In mDoc.Pages
                pages.Add(String.Join(vbCrLf, page))
            Next
            mtxtPages.Text = String.Join(vbCrLf & New String("-"c, 60) & vbCrLf, pages)
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Export.Pdf.Section

    <Flags>
    Public Enum PdfPermissions
        NoPermissions = 0
        AllowPrinting = 1
        AllowModifyContents = 2
        AllowCopy = 4
        AllowModifyAnnotations = 8
        AllowFillIn = 16
        AllowAccessibleTextExtraction = 32
        AllowAssembleDocument = 64
        AllowHighResolutionPrinting = 128
        AllowExtractContents = 256
        AllowScreenReaders = 512
    End Enum

    Public Class PdfSecurity
        Public Permissions As PdfPermissions
    End Class

    ''' <summary>Serves the font of every PDF from Debian's fonts-ipafont.</summary>
    Friend Class IpaFontResolver
        Implements IFontResolver
        Friend Const FontPath As String = "/usr/share/fonts/opentype/ipafont-gothic/ipag.ttf"

        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo("IPAGothic")
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Return System.IO.File.ReadAllBytes(FontPath)
        End Function
    End Class

    Public Class PdfExport
        Inherits System.ComponentModel.Component
        Public ReadOnly Security As New PdfSecurity

        ''' <summary>Writes the text of each page of the document to a page of the PDF file.</summary>
        Public Sub Export(ByVal doc As GrapeCity.ActiveReports.Document.SectionDocument, ByVal strFile As String)
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New IpaFontResolver
            Using pdf As New PdfDocument()
                Dim fnt As New XFont("IPAGothic", 9)
                For Each lines As List(Of String) In doc.Pages
                    Dim page As PdfPage = pdf.AddPage()
                    page.Orientation = PdfSharp.PageOrientation.Landscape
                    Using gfx As XGraphics = XGraphics.FromPdfPage(page)
                        Dim dblY As Double = 40
                        For Each strLine As String In lines
                            gfx.DrawString(strLine, fnt, XBrushes.Black, 30, dblY)
                            dblY += 12
                        Next
                    End Using
                Next
                pdf.Save(strFile)
            End Using
        End Sub
    End Class

End Namespace
