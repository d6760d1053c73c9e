''' <summary>
''' The error list: the title and date in the page header, the headings of gudt帳票ヘッダー項目Data(0),
''' and one line for each row read with an error (gudtTNATZ entries with mintERR other than 0).
''' </summary>
Public Class RptH0791QF_Out
    Inherits GrapeCity.ActiveReports.SectionReport
    Private mintRow As Integer

    Private Sub RptH0791QF_Out_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        mintRow = 0
        PageHeader.Clear()
        PageHeader.Add(If(Trim(gstrH0791QFTitle) = "", gHeaderTitle, gstrH0791QFTitle) & "  エラーリスト")
        PageHeader.Add("日付 : " & Format(gobjCommDB.mintSYSDATE, "0000/00/00") & "   No. " & Format(gobjCommDB.mintPrintSEQ_999, "00000000"))
        With gudt帳票ヘッダー項目Data(0)
            PageHeader.Add(String.Join(" ", .mstrHeaderNm1, .mstrHeaderNm2, .mstrHeaderNm3, .mstrHeaderNm4, .mstrHeaderNm5,
                                       .mstrHeaderNm6, .mstrHeaderNm7, .mstrHeaderNm8, .mstrHeaderNm9))
        End With
    End Sub

    Private Sub RptH0791QF_Out_FetchData(ByVal sender As Object, ByVal eArgs As GrapeCity.ActiveReports.FetchEventArgs) Handles Me.FetchData
        If gudtTNATZ Is Nothing Then Exit Sub
        Do
            mintRow += 1
            If mintRow > gudtTNATZ.Length - 1 Then Exit Sub
        Loop While gudtTNATZ(mintRow).mintERR = 0
        With gudtTNATZ(mintRow)
            Detail = String.Join(" ", Format(mintRow, "#0"), Format(.mintSDATE, "#0"), Format(.mintTENPO, "#0"), Format(.mintSIIRE, "#0"),
                                 Format(.mintDENP, "#0"), Format(.mintGYO, "#0"), Format(.mlngJAN, "#0"),
                                 If(.mintERR = 9, "未処理エラー", "処理エラー"), .mstrErr)
        End With
        eArgs.EOF = False
    End Sub
End Class
