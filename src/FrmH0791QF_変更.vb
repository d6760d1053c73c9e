''' <summary>
''' The definition screen: F9 shows the definition in force (gblnRead_only), Shift+F9 changes the
''' flag, column and master check of its 30 items, rows 2 to 31, and the type and header lines, saves
''' them to the definition file and puts them in force (gblnSetFlag).
''' </summary>
Partial Public Class FrmH0791QF_変更
    Public gblnRead_only As Boolean
    Public gblnSetFlag As Boolean
    Public mXml画面定義 As StockTakeImportForm.XmlData

    ''' <summary>For rows 2 to 31, the entry in gudt項目Data and the field of XmlData.</summary>
    Private ReadOnly mint項目() As Integer = {2, 3, 4, 6, 8, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 38, 39, 40, 41, 42, 43}
    Private ReadOnly mstrXml項目() As String = {"Xml店舗", "Xml端末", "Xml伝票番号", "Xml区分", "Xml行番号", "Xml棚卸日付", "Xml棚卸時間",
        "Xml棚番号", "Xml担当者", "Xml仕入先", "Xmlメーカー", "Xml部門", "Xml商品", "Xml委託", "Xml税区分", "Xml数量", "Xml原価", "Xml原価S",
        "Xml売価", "Xml売価S", "Xml原価合計", "Xml原価合計S", "Xml売価合計", "Xml売価合計S", "Xml品番", "Xmlカラー", "Xmlサイズ", "Xml季節",
        "Xmlカラー名称", "Xmlサイズ名称"}

    Private Sub FrmH0791QF_変更_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim intI As Integer
        For intI = 1 To 80
            glblM(intI) = Controls("lblM" & Format(intI, "00"))
            gChkT(intI) = Controls("ChkT" & Format(intI, "00"))
            gtxtC(intI) = Controls("TxtC" & Format(intI, "00"))
            gchkM(intI) = Controls("ChkM" & Format(intI, "00"))
        Next

        txtName.Text = gHeaderTitle
        txtName.ReadOnly = True
        ChkSyobetu.Checked = gint1LineFlag > 0
        txtSyubetu_Nm.Text = gstr種別
        ChkHeder.Checked = gint2LineFlag > 0
        For intI = 2 To 31
            With gudt項目Data(mint項目(intI - 2))
                glblM(intI).Text = Trim(.strName)
                gChkT(intI).Checked = .intFlag > 0
                gtxtC(intI).Text = Format(.intColam, "0")
                gchkM(intI).Checked = .intCheck > 0
            End With
            gChkT(intI).Enabled = Not gblnRead_only
            gtxtC(intI).ReadOnly = gblnRead_only
            gchkM(intI).Enabled = Not gblnRead_only
        Next
        ChkSyobetu.Enabled = Not gblnRead_only
        txtSyubetu_Nm.ReadOnly = gblnRead_only
        ChkHeder.Enabled = Not gblnRead_only

        CntHP.mcntHP_Init()
        CntHP.mcntHP_NAME(0) = If(gblnRead_only, "定義確認", "定義変更")
        CntHP.mcntHP_NAME(1) = gstrPGMID
        CntHP.mcntHP_NAME(2) = gstrVER
        CntHP.mcntHP_Disp()
        CntFP.mcntFP_Init()
        CntFP.mcntFPintF_FUNC(1) = True
        CntFP.mcntFPstrL_NAME(1) = "F1"
        CntFP.mcntFPstrB_NAME(1) = "戻る"
        CntFP.mcntFPcolBColor(1) = Color.LightCoral
        CntFP.mcntFPintF_FUNC(12) = Not gblnRead_only
        CntFP.mcntFPstrL_NAME(12) = "F12"
        CntFP.mcntFPstrB_NAME(12) = "保存"
        CntFP.mcntFPcolBColor(12) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(12) = Color.DarkGreen
        CntFP.cntsubFP_Disp(1)
    End Sub

    Private Sub FrmH0791QF_変更_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Select Case e
            Case 1
                Me.Close()
            Case 12
                subXml_Save()
                gblnSetFlag = True
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Writes the edited flags, columns and checks into the caller's definition, keeping each item's
    ''' other fields, saves it to the definition file and reads it into the definition in force.
    ''' </summary>
    Private Sub subXml_Save()
        ' Held as ValueType, not Object, so that the fields are set on this one boxed copy.
        Dim objXml As ValueType = mXml画面定義
        For intI As Integer = 2 To 31
            subXml_Field_Set(objXml, mstrXml項目(intI - 2), gChkT(intI).Checked, CInt(Val(gtxtC(intI).Text)), gchkM(intI).Checked)
        Next
        subXml_Field_Set(objXml, "Xml種別", ChkSyobetu.Checked, -1, False, txtSyubetu_Nm.Text)
        subXml_Field_Set(objXml, "Xmlヘダー", ChkHeder.Checked, -1, False)
        mXml画面定義 = CType(objXml, StockTakeImportForm.XmlData)

        Dim frmMain As StockTakeImportForm = Application.OpenForms.OfType(Of StockTakeImportForm)().First()
        frmMain.mXml画面定義 = mXml画面定義
        Using writer As New System.IO.StreamWriter(frmMain.mstrXml画面定義_File, False, frmMain.Shift_JIS)
            frmMain.serializer.Serialize(writer, mXml画面定義)
        End Using
        frmMain.subXml_to_項目Data()
    End Sub

    ''' <summary>Sets the flag (field 2) and, unless intColam is -1, the column and check (fields 3, 4) of one definition row.</summary>
    Private Sub subXml_Field_Set(ByVal objXml As ValueType, ByVal strField As String, ByVal blnFlag As Boolean, ByVal intColam As Integer,
                                 ByVal blnCheck As Boolean, Optional ByVal strName As String = Nothing)
        Dim field As System.Reflection.FieldInfo = GetType(StockTakeImportForm.XmlData).GetField(strField)
        Dim strData() As String = Split(field.GetValue(objXml), ",")
        strData(2) = Format(If(blnFlag, 1, 0), "0000")
        If intColam >= 0 Then
            strData(3) = Format(intColam, "000")
            strData(4) = Format(If(blnCheck, 1, 0), "00000")
        End If
        If strName IsNot Nothing Then strData(1) = strName
        field.SetValue(objXml, Join(strData, ","))
    End Sub
End Class
