Namespace cntHeadPanel
    ''' <summary>
    ''' Header panel: 0 title, 1 program id, 2 version, 3/4 store label and number, 5/6 terminal label
    ''' and number, 7/8/9 staff label, code and name.
    ''' </summary>
    Public Class cntHeadPanel
        Inherits UserControl

        ''' <summary>
        ''' The entries are reset to empty strings by mcntHP_Init and shown only when mcntHP_Disp is
        ''' called.
        ''' </summary>
        Public mcntHP_NAME(9) As String
        Private ReadOnly mlblTitle As New Label With {.Location = New Point(260, 8), .Size = New Size(500, 40),
            .Font = New Font(FontFamily.GenericSansSerif, 20, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly mlblPgm As New Label With {.Location = New Point(4, 8), .Size = New Size(250, 20)}
        Private ReadOnly mlblInfo As New Label With {.Location = New Point(260, 56), .Size = New Size(740, 24), .TextAlign = ContentAlignment.MiddleRight}

        Public Sub mcntHP_Init()
            ' The labels are added only the first time, so Init can be called again to clear the
            ' texts.
            If mlblTitle.Parent Is Nothing Then
                Controls.AddRange(New Control() {mlblTitle, mlblPgm, mlblInfo})
            End If
            For intI As Integer = 0 To 9
                mcntHP_NAME(intI) = ""
            Next
        End Sub

        ''' <summary>
        ''' Program id and version are joined by two spaces. Each label is joined to its value with
        ''' no separator, so a label "Store:" and number "12" show as "Store:12".
        ''' </summary>
        Public Sub mcntHP_Disp()
            mlblTitle.Text = mcntHP_NAME(0)
            mlblPgm.Text = mcntHP_NAME(1) & "  " & mcntHP_NAME(2)
            mlblInfo.Text = mcntHP_NAME(3) & mcntHP_NAME(4) & "   " & mcntHP_NAME(5) & mcntHP_NAME(6) & "   " &
                            mcntHP_NAME(7) & mcntHP_NAME(8) & " " & mcntHP_NAME(9)
        End Sub
    End Class
End Namespace
