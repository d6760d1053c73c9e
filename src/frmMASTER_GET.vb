Imports Oracle.DataAccess.Client

Namespace frmMASTER_GET
    ''' <summary>
    ''' Master picker: lists code and name of master mintInMaster (14: staff) for company mintInKaisya,
    ''' narrowed by code when a condition is set. A chosen row sets mblnOutFlag and mlngOutCD.
    ''' </summary>
    Public Class mfrmMASTER_GET
        Inherits Form
        Public mobjCmn As clsCommDB.mclsCommDB
        ''' <summary>
        ''' This connection is queried in OnLoad, so it must be set before the form is shown.
        ''' </summary>
        Public mcnnMate As OracleConnection
        ''' <summary>
        ''' Each condition is an inclusive code range that applies only while its flag is set. Both
        ''' ranges filter together: codes 100-199 and 150-300 list 150 to 199.
        ''' </summary>
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long
        ''' <summary>
        ''' Only 14 loads rows; any other value leaves the list empty, so choosing does nothing.
        ''' </summary>
        Public mintInMaster As Integer
        Public mintInKaisya As Integer
        ''' <summary>
        ''' Reset to False on every load and set to True only by a valid choice, so a cancel reports
        ''' False.
        ''' </summary>
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long

        Private WithEvents mlvwList As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False,
                                                         .HideSelection = False, .Location = New Point(8, 8), .Size = New Size(384, 380)}
        Private WithEvents mbtnOK As New Button With {.Text = "選択", .Location = New Point(224, 396)}
        Private ReadOnly mbtnCancel As New Button With {.Text = "戻る", .Location = New Point(312, 396), .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Text = "マスター検索"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(400, 430)
            mlvwList.Columns.Add("コード", 100)
            mlvwList.Columns.Add("名称", 260)
            Controls.AddRange(New Control() {mlvwList, mbtnOK, mbtnCancel})
            AcceptButton = mbtnOK
            CancelButton = mbtnCancel
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            mblnOutFlag = False
            ' The flag is reset before this exit, so an unsupported master still reports no
            ' choice.
            If mintInMaster <> 14 Then Exit Sub
            ' An unset condition binds the full Long range, so the same statement serves every
            ' flag combination.
            Dim dt As DataTable = fncSelect(mcnnMate, "SELECT CD, NAME FROM TANTOMF WHERE KAISYA = :KAISYA AND CD BETWEEN :FROM1 AND :TO1 AND CD BETWEEN :FROM2 AND :TO2 ORDER BY CD",
                                            ":KAISYA", mintInKaisya,
                                            ":FROM1", If(mblnInCond1_Flag, mlngInCond1_From, Long.MinValue), ":TO1", If(mblnInCond1_Flag, mlngInCond1_To, Long.MaxValue),
                                            ":FROM2", If(mblnInCond2_Flag, mlngInCond2_From, Long.MinValue), ":TO2", If(mblnInCond2_Flag, mlngInCond2_To, Long.MaxValue))
            For Each row As DataRow In dt.Rows
                mlvwList.Items.Add(New ListViewItem(New String() {row("CD").ToString(), row("NAME").ToString()}))
            Next
            ' The first row is preselected so that Enter through AcceptButton chooses it at once.
            If mlvwList.Items.Count > 0 Then mlvwList.Items(0).Selected = True
        End Sub

        ''' <summary>
        ''' OK and a double-click both end here. The OK button has no DialogResult of its own, so
        ''' with nothing selected the form stays open.
        ''' </summary>
        Private Sub mbtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mbtnOK.Click, mlvwList.DoubleClick
            If mlvwList.SelectedItems.Count = 0 Then Exit Sub
            ' The code is read back from the row's first column, where OnLoad wrote CD as text.
            mlngOutCD = CLng(mlvwList.SelectedItems(0).Text)
            mblnOutFlag = True
            DialogResult = DialogResult.OK
        End Sub
    End Class
End Namespace
