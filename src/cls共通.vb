Namespace cls共通

    ''' <summary>Tax arithmetic: with-tax from without-tax (subTAXIN) and back (subTAXOut).</summary>
    Public Class mclsTAX
        ''' <summary>Decimals kept.</summary>
        Public mintInKeta As Integer
        ''' <summary>Rounding of the result: 0 down, 1 half up, 2 up.</summary>
        Public mintInType As Integer
        ''' <summary>Tax rate in percent.</summary>
        Public mintTAX As Integer
        ''' <summary>
        ''' The amount without tax: the input of subTAXIN and the result of subTAXOut.
        ''' </summary>
        Public mdecTAXOutData As Decimal
        ''' <summary>
        ''' The amount with tax: the result of subTAXIN and the input of subTAXOut.
        ''' </summary>
        Public mdecTAXInData As Decimal

        Public Sub subTAXIN()
            ' With a 10 percent rate and 0 decimals, 1000 gives 1000 × 110 / 100 = 1100. 999 gives
            ' 1098.9, which becomes 1099 with rounding 1 or 2 and 1098 with 0.
            mdecTAXInData = fncRound(mdecTAXOutData * (100 + mintTAX) / 100)
        End Sub

        Public Sub subTAXOut()
            ' This is the inverse of subTAXIN: 1100 at 10 percent gives 1100 × 100 / 110 = 1000,
            ' then the same rounding applies.
            mdecTAXOutData = fncRound(mdecTAXInData * 100 / (100 + mintTAX))
        End Sub

        Private Function fncRound(ByVal decData As Decimal) As Decimal
            ' The scale shifts the decimals to keep into the integer part: mintInKeta 2 gives 100,
            ' so 12.345 becomes 1234.5 before Ceiling or Truncate.
            Dim decScale As Decimal = CDec(10 ^ mintInKeta)
            Select Case mintInType
                Case 1
                    ' Math.Round on a Decimal accepts only 0 to 28 decimals, so mintInKeta outside
                    ' that range throws here.
                    Return Math.Round(decData, mintInKeta, MidpointRounding.AwayFromZero)
                Case 2
                    ' Rounding up works away from zero: the magnitude is raised and the sign
                    ' restored, so with 2 decimals -1.231 gives -1.24 and 1.231 gives 1.24.
                    Return Math.Sign(decData) * Math.Ceiling(Math.Abs(decData) * decScale) / decScale
                Case Else
                    ' Rounding 0, and any other value of mintInType, truncates toward zero: with 2
                    ' decimals -1.239 gives -1.23.
                    Return Math.Truncate(decData * decScale) / decScale
            End Select
        End Function
    End Class

    ''' <summary>Asks for the staff password and leaves it in mintPassWord (0 when cancelled).</summary>
    Public Class mFrmPassWord
        Inherits Form
        ''' <summary>
        ''' Set only in the OK click handler. Enter also reaches it through AcceptButton, while
        ''' Cancel or Esc leave the 0 set in OnShown.
        ''' </summary>
        Public mintPassWord As Integer
        ''' <summary>
        ''' Nine characters keep any digit string below the Integer limit, since 999999999 is less
        ''' than 2147483647.
        ''' </summary>
        Private ReadOnly mtxtPassWord As New TextBox With {.Location = New Point(110, 16), .Size = New Size(120, 20), .PasswordChar = "*"c, .MaxLength = 9}
        Private WithEvents mbtnOK As New Button With {.Text = "OK", .Location = New Point(70, 52), .DialogResult = DialogResult.OK}
        Private ReadOnly mbtnCancel As New Button With {.Text = "取消", .Location = New Point(155, 52), .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Text = "パスワード"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(260, 90)
            Controls.AddRange(New Control() {New Label With {.Text = "パスワード :", .Location = New Point(16, 19), .AutoSize = True}, mtxtPassWord, mbtnOK, mbtnCancel})
            AcceptButton = mbtnOK
            CancelButton = mbtnCancel
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            ' The value and text are reset each time the dialog is shown, so a reused instance
            ' never reports the previous entry.
            mintPassWord = 0
            mtxtPassWord.Text = ""
            mtxtPassWord.Focus()
        End Sub

        Private Sub mbtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mbtnOK.Click
            ' Val reads only the leading number, so "12ab" gives 12 and text with no leading
            ' digits gives 0, the same as a cancel.
            mintPassWord = CInt(Val(mtxtPassWord.Text))
        End Sub
    End Class

    ''' <summary>JAN code handling; the import only constructs it.</summary>
    Public Class mClsＪＡＮ管理
    End Class

End Namespace
