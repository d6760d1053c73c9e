''' <summary>The run's setting screen: the target stores, used when the definition has no store column.</summary>
Public Class FrmH0791QF_設定
    Inherits Form
    ''' <summary>
    ''' The function-key panel fills the bottom 100 pixels of the 260-pixel client area. Its key
    ''' events arrive in CntFP_cntFkey_Down.
    ''' </summary>
    Friend WithEvents CntFP As New cntFkeyPanel.cntFkeyPanel With {.Location = New Point(0, 160), .Size = New Size(1012, 100)}
    Friend ReadOnly mlblTenpo As New Label With {.Location = New Point(16, 40), .Size = New Size(980, 100)}

    ''' <summary>
    ''' Builds the whole screen in code: a fixed caption, the store label and the key panel, with
    ''' only F1 and F5 enabled. It then shows the current choice.
    ''' </summary>
    Public Sub New()
        Text = "設定"
        ' KeyPreview lets the form's KeyDown see function keys even when a child control has the
        ' focus.
        KeyPreview = True
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(1012, 260)
        Controls.AddRange(New Control() {New Label With {.Text = "対象店舗 :", .Location = New Point(16, 16), .AutoSize = True}, mlblTenpo, CntFP})
        CntFP.mcntFP_Init()
        CntFP.mcntFPintF_FUNC(1) = True
        CntFP.mcntFPstrL_NAME(1) = "F1"
        CntFP.mcntFPstrB_NAME(1) = "戻る"
        CntFP.mcntFPcolBColor(1) = Color.LightCoral
        CntFP.mcntFPintF_FUNC(5) = True
        CntFP.mcntFPstrL_NAME(5) = "F5"
        CntFP.mcntFPstrB_NAME(5) = "店舗選択"
        CntFP.mcntFPcolBColor(5) = gcolB変更
        CntFP.mcntFPcolFColor(5) = gcolF変更
        CntFP.cntsubFP_Disp(1)
        subTenpo_Disp()
    End Sub

    ''' <summary>
    ''' Lists each chosen store code as four digits followed by two spaces, so stores 12 and 305
    ''' give "0012  0305  ". With none chosen, the label shows the not-set message instead.
    ''' </summary>
    Private Sub subTenpo_Disp()
        Dim strTenpo As String = ""
        For intI As Integer = 0 To gFrm店舗選択.mintTenpo_Max - 1
            If gFrm店舗選択.mudtTENPO_SET(intI).blnTSEL Then strTenpo &= Format(gFrm店舗選択.mudtTENPO_SET(intI).intCd, "0000") & "  "
        Next
        mlblTenpo.Text = If(strTenpo = "", "対象店舗が設定されていません。", strTenpo)
    End Sub

    Private Sub FrmH0791QF_設定_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Select Case e
            Case 1
                Me.Close()
            Case 5
                ' The shared selection form keeps its choice after it closes, so the label is
                ' rebuilt from its array once the dialog returns.
                gFrm店舗選択.ShowDialog()
                subTenpo_Disp()
        End Select
    End Sub
End Class
