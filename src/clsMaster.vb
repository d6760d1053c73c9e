Imports Oracle.DataAccess.Client

''' <summary>
''' The shared query helper used by the common class, the store form and the master classes.
''' </summary>
Friend Module modSelect
    ''' <summary>Runs strSQL on cnn with its parameters given as name, value pairs.</summary>
    Friend Function fncSelect(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal ParamArray objParams() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd As New OracleCommand(strSQL, cnn)
            For intI As Integer = 0 To objParams.Length - 1 Step 2
                cmd.Parameters.Add(objParams(intI), objParams(intI + 1))
            Next
            Using adapter As New OracleDataAdapter(cmd)
                adapter.Fill(dt)
            End Using
        End Using
        Return dt
    End Function
End Module

''' <summary>What every master and data class shares: the connection, the common class and its queries.</summary>
Public MustInherit Class clsMasterBase
    ''' <summary>
    ''' Must be set by the caller before any query, because the helpers below use it directly.
    ''' </summary>
    Public mcnnMate As OracleConnection
    Public mobjcommDB As clsCommDB.mclsCommDB

    ''' <summary>Adds the company's rows to dtIndex, by the key columns that the caller gave it.</summary>
    Protected Function fncIndex_Fill(ByVal dtIndex As DataTable, ByVal strSQL As String, ByVal intKaisya As Integer) As Boolean
        For Each row As DataRow In fncSelect(mcnnMate, strSQL, ":KAISYA", intKaisya).Rows
            Dim newRow As DataRow = dtIndex.NewRow()
            For Each col As DataColumn In dtIndex.Columns
                newRow(col) = row(col.ColumnName)
            Next
            dtIndex.Rows.Add(newRow)
        Next
        Return True
    End Function

    ''' <summary>The first row of strSQL, or Nothing.</summary>
    Protected Function fncFirst(ByVal strSQL As String, ByVal ParamArray objParams() As Object) As DataRow
        ' Passes the ParamArray on as one array, so the name and value pairs reach fncSelect
        ' unchanged.
        Dim dt As DataTable = fncSelect(mcnnMate, strSQL, objParams)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
    End Function
End Class

Namespace clsTENPO
    ''' <summary>
    ''' The store master supplies only the list of codes for each company.
    ''' </summary>
    Public Class mclsTENPO
        Inherits clsMasterBase
        Public mintKAISYA As Integer

        ''' <summary>
        ''' dt must have a CD column, which fncIndex_Fill fills with the company's store codes.
        ''' </summary>
        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            Return fncIndex_Fill(dt, "SELECT CD FROM TENPOMF WHERE KAISYA = :KAISYA", mintKAISYA)
        End Function
    End Class
End Namespace

Namespace clsBUMON
    Public Class mclsBUMON
        Inherits clsMasterBase
        Public Structure BUMON
            Public mintKAISYA As Integer
            Public mintCD As Integer
            Public mintSIRTAX As Integer
            Public mintTAXNO As Integer
        End Structure
        Public mintKaisya As Integer
        ''' <summary>
        ''' A single working entry at index 0: set its company and code, then call fnc部門_get.
        ''' </summary>
        Public mudtBUMON(0) As BUMON

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            Return fncIndex_Fill(dt, "SELECT CD FROM BUMONMF WHERE KAISYA = :KAISYA", mintKaisya)
        End Function

        ''' <summary>
        ''' Resets the working entry to all zeros, keys included, so the keys must be set again
        ''' before the next lookup.
        ''' </summary>
        Public Sub sub部門_Clear_All()
            mudtBUMON(0) = New BUMON
        End Sub

        ''' <summary>
        ''' Looks up the department by the keys in mudtBUMON(0). With no match it returns False and
        ''' leaves the earlier tax values in place.
        ''' </summary>
        Public Function fnc部門_get() As Boolean
            Dim row As DataRow = fncFirst("SELECT SIRTAX, TAXNO FROM BUMONMF WHERE KAISYA = :KAISYA AND CD = :CD",
                                          ":KAISYA", mudtBUMON(0).mintKAISYA, ":CD", mudtBUMON(0).mintCD)
            If row Is Nothing Then Return False
            mudtBUMON(0).mintSIRTAX = row("SIRTAX")
            mudtBUMON(0).mintTAXNO = row("TAXNO")
            Return True
        End Function
    End Class
End Namespace

Namespace clsTANTO
    Public Class mclsTANTO
        Inherits clsMasterBase
        Public mintKAISYA As Integer
        Public mlngCD As Long
        Public mintPassWord As Integer
        Public mstrTANTO_Name As String
        Public mintLevel As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            Return fncIndex_Fill(dt, "SELECT CD FROM TANTOMF WHERE KAISYA = :KAISYA", mintKAISYA)
        End Function

        ''' <summary>
        ''' Returns False without touching the name, password or level when no staff row matches the
        ''' company and code.
        ''' </summary>
        Public Function fncTANTO_Check() As Boolean
            Dim row As DataRow = fncFirst("SELECT NAME, PASSWORD, LEVEL FROM TANTOMF WHERE KAISYA = :KAISYA AND CD = :CD",
                                          ":KAISYA", mintKAISYA, ":CD", mlngCD)
            If row Is Nothing Then Return False
            mstrTANTO_Name = row("NAME").ToString()
            mintPassWord = row("PASSWORD")
            mintLevel = row("LEVEL")
            Return True
        End Function
    End Class
End Namespace

Namespace clsSYSTM
    Public Class mclsSYSTM
        Inherits clsMasterBase
        Public Structure SYSTM
            Public mintKAISYA As Integer
            ''' <summary>Rounding of tax amounts: 0 down, 1 half up, 2 up.</summary>
            Public mintHASU As Integer
            ''' <summary>Lines per stocktake slip; 0 when none is set.</summary>
            Public mintTADENGYO As Integer
        End Structure
        Public mudtSYSTM(0) As SYSTM

        Public Sub subシステム_Clear_All()
            mudtSYSTM(0) = New SYSTM
        End Sub

        ''' <summary>
        ''' Reads rounding and slip-line settings for mudtSYSTM(0).mintKAISYA. With no row it
        ''' returns False and keeps the previous values.
        ''' </summary>
        Public Function fncシステム_get() As Boolean
            Dim row As DataRow = fncFirst("SELECT HASU, TADENGYO FROM SYSTMMF WHERE KAISYA = :KAISYA", ":KAISYA", mudtSYSTM(0).mintKAISYA)
            If row Is Nothing Then Return False
            mudtSYSTM(0).mintHASU = row("HASU")
            mudtSYSTM(0).mintTADENGYO = row("TADENGYO")
            Return True
        End Function
    End Class
End Namespace

Namespace clsMAKER
    Public Class mclsMAKER
        Inherits clsMasterBase
        Public mintKaisya As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            ' Gives the company's maker codes, following the same pattern as the store list.
            Return fncIndex_Fill(dt, "SELECT CD FROM MAKERMF WHERE KAISYA = :KAISYA", mintKaisya)
        End Function
    End Class
End Namespace

Namespace clsCLASS
    Public Class mclsCLASS
        Inherits clsMasterBase
        Public mintKaisya As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            Return fncIndex_Fill(dt, "SELECT CD FROM CLASSMF WHERE KAISYA = :KAISYA", mintKaisya)
        End Function
    End Class
End Namespace

Namespace clsHINBAN
    Public Class mclsHINBAN
        Inherits clsMasterBase
        Public mintKAISYA As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            ' The index key here is the pair of maker and number, so dt needs both MAKER and
            ' HINBAN columns.
            Return fncIndex_Fill(dt, "SELECT MAKER, HINBAN FROM HINBANMF WHERE KAISYA = :KAISYA", mintKAISYA)
        End Function
    End Class
End Namespace

Namespace clsSNAME
    Public Class mclsSNAME
        Inherits clsMasterBase
        Public Structure SNAME
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mdecVALUE1 As Decimal
        End Structure
        Public mintKaisya As Integer
        Public mudtSNAME(0) As SNAME

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            ' The key is MAIN together with SUB, and the caller's table decides which of these
            ' columns it keeps.
            Return fncIndex_Fill(dt, "SELECT MAIN, SUB FROM SNAMEMF WHERE KAISYA = :KAISYA", mintKaisya)
        End Function

        ''' <summary>
        ''' Reads VALUE1 for the three keys in mudtSNAME(0), binding SUB as an Integer converted
        ''' from the Long field. With no row it returns False and leaves the value unchanged.
        ''' </summary>
        Public Function fncその他名_get() As Boolean
            Dim row As DataRow = fncFirst("SELECT VALUE1 FROM SNAMEMF WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB",
                                          ":KAISYA", mudtSNAME(0).mintKAISYA, ":MAIN", mudtSNAME(0).mintMAIN, ":SUB", CInt(mudtSNAME(0).mlngSUB))
            If row Is Nothing Then Return False
            mudtSNAME(0).mdecVALUE1 = row("VALUE1")
            Return True
        End Function
    End Class
End Namespace

Namespace clsSIIRE
    Public Class mclsSIIRE
        Inherits clsMasterBase
        Public Structure SIIRE
            ''' <summary>Nonzero: the supplier's prices are totals that carry no tax calculation.</summary>
            Public mintSOUGAKU As Integer
        End Structure
        Public mintKAISYA As Integer
        Public mudtSIIRE(0) As SIIRE

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            ' Gives the company's supplier codes for the index table.
            Return fncIndex_Fill(dt, "SELECT CD FROM SIIREMF WHERE KAISYA = :KAISYA", mintKAISYA)
        End Function
    End Class
End Namespace

Namespace clsSYOHN
    Public Class mclsSYOHN
        Inherits clsMasterBase
        Public Structure SYOHN
            Public mintKAISYA As Integer
            Public mintTENPO As Integer
            Public mlngCD As Long
            Public mdecDKIN As Decimal
            Public mdecDKINS As Decimal
            Public mdecUKIN As Decimal
            Public mdecUKINS As Decimal
            Public mintSIIRE As Integer
            Public mlngTANTO As Long
            Public mintMAKER As Integer
            Public mintBUMON As Integer
            Public mintITAK As Integer
            Public mstrHINBAN As String
            Public mintCOLONO As Integer
            Public mintSIZENO As Integer
            Public mintKISETU As Integer
            Public mstrCOLOR As String
            Public mstrSSIZE As String
            Public mintURITAX As Integer
        End Structure
        Public mintSyohnTenpoLock As Integer
        Public mbln有効(80) As Boolean
        Public mudtSYOHN(0) As SYOHN

        ''' <summary>
        ''' Clears keys and values alike, so company, store and code must be set again before
        ''' fnc商品_get.
        ''' </summary>
        Public Sub sub商品_Clear_All()
            mudtSYOHN(0) = New SYOHN
        End Sub

        ''' <summary>Reads the product mlngCD (JAN) of store mintTENPO.</summary>
        Public Function fnc商品_get() As Boolean
            ' Products are held per store, so the same code can carry different prices and
            ' attributes in each store. All columns are fetched, but only those listed below are
            ' copied. With no row the entry is left as it was.
            Dim row As DataRow = fncFirst("SELECT * FROM SYOHNMF WHERE KAISYA = :KAISYA AND TENPO = :TENPO AND CD = :CD",
                                          ":KAISYA", mudtSYOHN(0).mintKAISYA, ":TENPO", mudtSYOHN(0).mintTENPO, ":CD", mudtSYOHN(0).mlngCD)
            If row Is Nothing Then Return False
            With mudtSYOHN(0)
                .mdecDKIN = row("DKIN")
                .mdecDKINS = row("DKINS")
                .mdecUKIN = row("UKIN")
                .mdecUKINS = row("UKINS")
                .mintSIIRE = row("SIIRE")
                .mlngTANTO = row("TANTO")
                .mintMAKER = row("MAKER")
                .mintBUMON = row("BUMON")
                .mintITAK = row("ITAK")
                .mstrHINBAN = row("HINBAN")
                .mintCOLONO = row("COLONO")
                .mintSIZENO = row("SIZENO")
                .mintKISETU = row("KISETU")
                .mstrCOLOR = row("COLOR")
                .mstrSSIZE = row("SSIZE")
                .mintURITAX = row("URITAX")
            End With
            Return True
        End Function
    End Class
End Namespace

Namespace clsTAXMF
    Public Class mclsTAXMF
        Inherits clsMasterBase
        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mintZDATE As Integer
        Public mdecRITU1 As Decimal
        Public mdecRITU2 As Decimal

        ''' <summary>
        ''' Reads the tax code's ZDATE and its two rates. With no match it returns False and keeps
        ''' the previous values.
        ''' </summary>
        Public Function fncTAXMF_Check() As Boolean
            Dim row As DataRow = fncFirst("SELECT ZDATE, RITU1, RITU2 FROM TAXMF WHERE KAISYA = :KAISYA AND CD = :CD",
                                          ":KAISYA", mintKAISYA, ":CD", mintCD)
            If row Is Nothing Then Return False
            mintZDATE = row("ZDATE")
            mdecRITU1 = row("RITU1")
            mdecRITU2 = row("RITU2")
            Return True
        End Function
    End Class
End Namespace
