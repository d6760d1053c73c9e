Imports Oracle.DataAccess.Client

Namespace Frm店舗選択
    ''' <summary>
    ''' Store selection: lists the company's stores with a check each. mudtTENPO_SET(0 to mintTenpo_Max - 1)
    ''' hold the stores listed and whether each is chosen.
    ''' </summary>
    Public Class mFrm店舗選択
        Inherits Form
        Public Structure TENPO_SET
            Public intCd As Integer
            Public blnTSEL As Boolean
        End Structure
        Public mcnnMate As OracleConnection
        Public gobjcommDB As clsCommDB.mclsCommDB
        Public mstr名称 As String
        Public mintTenpo_Max As Integer
        ''' <summary>
        ''' Starts as an empty array, so the first OnLoad finds no earlier choice to carry over.
        ''' </summary>
        Public mudtTENPO_SET() As TENPO_SET = New TENPO_SET() {}

        Private ReadOnly mclbTenpo As New CheckedListBox With {.Location = New Point(8, 8), .Size = New Size(300, 300), .CheckOnClick = True}
        ''' <summary>
        ''' DialogResult.OK closes the dialog after mbtnOK_Click has copied the checks back into
        ''' mudtTENPO_SET.
        ''' </summary>
        Private WithEvents mbtnOK As New Button With {.Text = "決定", .Location = New Point(64, 316), .DialogResult = DialogResult.OK}
        Private WithEvents mbtnClear As New Button With {.Text = "全解除", .Location = New Point(148, 316)}
        Private ReadOnly mbtnCancel As New Button With {.Text = "戻る", .Location = New Point(232, 316), .DialogResult = DialogResult.Cancel}

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(316, 348)
            Controls.AddRange(New Control() {mclbTenpo, mbtnOK, mbtnClear, mbtnCancel})
            CancelButton = mbtnCancel
        End Sub

        ''' <summary>
        ''' Each time the dialog opens, reloads the company's stores ordered by code and rebuilds
        ''' mudtTENPO_SET. A store stays chosen only if the previous array had the same code chosen.
        ''' Stores gone from TENPOMF drop out, and new ones start unchecked.
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            Text = mstr名称
            Dim dt As DataTable = fncSelect(mcnnMate, "SELECT CD, NAME FROM TENPOMF WHERE KAISYA = :KAISYA ORDER BY CD", ":KAISYA", gobjcommDB.Xml初期設定.Xml会社)
            Dim udtOld() As TENPO_SET = mudtTENPO_SET
            ' With no rows, mintTenpo_Max is 0 and ReDim to -1 gives an empty array, so the loop
            ' below runs zero times.
            mintTenpo_Max = dt.Rows.Count
            ReDim mudtTENPO_SET(mintTenpo_Max - 1)
            mclbTenpo.Items.Clear()
            For intI As Integer = 0 To mintTenpo_Max - 1
                Dim intCd As Integer = dt.Rows(intI)("CD")
                mudtTENPO_SET(intI).intCd = intCd
                ' The match is by code, not by position, so a store inserted ahead of others does
                ' not shift their choices onto the wrong rows.
                mudtTENPO_SET(intI).blnTSEL = Array.Exists(udtOld, Function(u) u.intCd = intCd AndAlso u.blnTSEL)
                mclbTenpo.Items.Add(Format(mudtTENPO_SET(intI).intCd, "0000") & " " & dt.Rows(intI)("NAME").ToString(), mudtTENPO_SET(intI).blnTSEL)
            Next
        End Sub

        ''' <summary>Clears every check.</summary>
        Public Sub subProc_Ｇ全解除()
            ' Clears the array as well as the list, so closing with 戻る after this still leaves
            ' every store unchosen.
            For intI As Integer = 0 To mudtTENPO_SET.Length - 1
                mudtTENPO_SET(intI).blnTSEL = False
            Next
            For intI As Integer = 0 To mclbTenpo.Items.Count - 1
                mclbTenpo.SetItemChecked(intI, False)
            Next
        End Sub

        Private Sub mbtnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mbtnClear.Click
            subProc_Ｇ全解除()
        End Sub

        ''' <summary>
        ''' Copies the checks back by index, which lines up because OnLoad filled the list and the
        ''' array in the same order. Cancel skips this step, so check changes made in the list are
        ''' dropped, except a clear by 全解除, which already reset the array.
        ''' </summary>
        Private Sub mbtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mbtnOK.Click
            For intI As Integer = 0 To mintTenpo_Max - 1
                mudtTENPO_SET(intI).blnTSEL = mclbTenpo.GetItemChecked(intI)
            Next
        End Sub
    End Class
End Namespace
