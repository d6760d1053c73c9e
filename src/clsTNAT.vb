Imports Oracle.DataAccess.Client

Namespace clsTNAT
    ''' <summary>Writes stocktake slips: one slip (mudtKey) with its lines mudtM(1) to mudtM(mintM_udt_Max).</summary>
    Public Class ClsTNAT
        Inherits clsMasterBase

        ''' <summary>
        ''' One slip line. Run_Insert writes each field to the TNATZ column of the same name. A
        ''' Nothing string is written as an empty string, so the string fields need not be filled.
        ''' </summary>
        Public Structure Data_M
            Public intLine As Integer
            Public intSDATE As Integer
            Public intSTIME As Integer
            Public intTANA As Integer
            Public lngTANTO As Long
            Public intSIIRE As Integer
            Public intMAKER As Integer
            Public intBUMON As Integer
            Public lngJAN As Long
            Public intITAK As Integer
            Public intTAXKUBN As Integer
            Public decKOSU As Decimal
            Public decDKIN As Decimal
            Public decDKINS As Decimal
            Public decUKIN As Decimal
            Public decUKINS As Decimal
            Public decDKEI As Decimal
            Public decDKEIS As Decimal
            Public decUKEI As Decimal
            Public decUKEIS As Decimal
            Public intSKUBN As Integer
            Public strHINBAN As String
            Public intCOLONO As Integer
            Public intSIZENO As Integer
            Public intKISETU As Integer
            Public strCOLONAME As String
            Public strSIZENAME As String
            Public intTNAERR As Integer
        End Structure

        ''' <summary>
        ''' Key columns shared by every line of one slip. FncTNATZ_Insert_Syori overwrites intSEQ,
        ''' so a value the caller sets there is ignored.
        ''' </summary>
        Public Structure Data_Key
            Public intKAISYA As Integer
            Public intTENPO As Integer
            Public intHTNO As Integer
            Public intDENP As Integer
            Public intSEQ As Integer
            Public intKUBN As Integer
        End Structure

        Public mintKaisya As Integer
        ''' <summary>The operator, written on every line unless gblnUseDataTanto takes each line's own staff.</summary>
        Public mlngTANTO As Long
        ''' <summary>
        ''' Written as PGMID on every inserted line; on failure, also the program id under which the
        ''' error is logged.
        ''' </summary>
        Public mstrPGMID As String
        ''' <summary>
        ''' Written unchanged as TNMTNO on every inserted line.
        ''' </summary>
        Public mintTNMTNO As Integer
        Public gblnUseDataTanto As Boolean
        ''' <summary>
        ''' The lines are read from index 1 through mintM_udt_Max, and element 0 is never written.
        ''' An array shorter than mintM_udt_Max + 1 makes the loop throw, which rolls the slip back
        ''' and returns False.
        ''' </summary>
        Public mudtM() As Data_M
        ''' <summary>
        ''' With 0 the loop body never runs. A SEQ is still taken and an empty transaction is
        ''' committed, so the function returns True with no rows written.
        ''' </summary>
        Public mintM_udt_Max As Integer
        Public mudtKey As Data_Key

        ''' <summary>
        ''' Writes the slip in one transaction. A slip whose key is already there gets the next SEQ, so
        ''' a later import never collides. False, with nothing written, on failure.
        ''' </summary>
        Public Function FncTNATZ_Insert_Syori() As Boolean
            ' The transaction begins outside the Try, so a failure here (for example a connection
            ' that is not open) reaches the caller as an exception rather than as False.
            Dim tran As OracleTransaction = mcnnMate.BeginTransaction()
            Try
                ' SEQ is the highest existing SEQ for the same five key columns plus one. For
                ' example, stored slips with SEQ 1 and 2 give 3. When no row matches, MAX is NULL
                ' and COALESCE turns it into 0, giving 1.
                Using cmd As New OracleCommand("SELECT COALESCE(MAX(SEQ), 0) + 1 FROM TNATZ WHERE KAISYA = :KAISYA AND TENPO = :TENPO AND HTNO = :HTNO AND DENP = :DENP AND KUBN = :KUBN", mcnnMate)
                    cmd.Transaction = tran
                    ' Only the five key columns are bound here because SEQ is the value being
                    ' computed.
                    subKey_Parameters(cmd)
                    ' ExecuteScalar returns an Object that is implicitly converted to Integer.
                    ' Storing it in mudtKey lets every line below share it, and it stays there for
                    ' the caller afterwards.
                    mudtKey.intSEQ = cmd.ExecuteScalar()
                End Using
                ' GYO is taken from the loop index, so the stored rows are numbered 1 to n in
                ' array order, whatever intLine holds.
                For intI As Integer = 1 To mintM_udt_Max
                    With mudtM(intI)
                        ' A new command is built per line inside the same transaction, so every
                        ' insert commits or rolls back together.
                        Using cmd As New OracleCommand("INSERT INTO TNATZ (KAISYA, TENPO, HTNO, DENP, SEQ, KUBN, GYO, LINE, SDATE, STIME, TANA, TANTO, SIIRE, MAKER, BUMON, JAN, ITAK, TAXKUBN, KOSU, DKIN, DKINS, UKIN, UKINS, DKEI, DKEIS, UKEI, UKEIS, SKUBN, HINBAN, COLONO, SIZENO, KISETU, COLONAME, SIZENAME, TNAERR, PGMID, TNMTNO, INSDATE, INSTIME) " &
                                                       "VALUES (:KAISYA, :TENPO, :HTNO, :DENP, :SEQ, :KUBN, :GYO, :LINE, :SDATE, :STIME, :TANA, :TANTO, :SIIRE, :MAKER, :BUMON, :JAN, :ITAK, :TAXKUBN, :KOSU, :DKIN, :DKINS, :UKIN, :UKINS, :DKEI, :DKEIS, :UKEI, :UKEIS, :SKUBN, :HINBAN, :COLONO, :SIZENO, :KISETU, :COLONAME, :SIZENAME, :TNAERR, :PGMID, :TNMTNO, :INSDATE, :INSTIME)", mcnnMate)
                            cmd.Transaction = tran
                            ' The key parameters come from mudtKey, not from the line, so every
                            ' line of the slip shares KAISYA, TENPO, HTNO, DENP and KUBN.
                            subKey_Parameters(cmd)
                            cmd.Parameters.Add(":SEQ", mudtKey.intSEQ)
                            cmd.Parameters.Add(":GYO", intI)
                            cmd.Parameters.Add(":LINE", .intLine)
                            cmd.Parameters.Add(":SDATE", .intSDATE)
                            cmd.Parameters.Add(":STIME", .intSTIME)
                            cmd.Parameters.Add(":TANA", .intTANA)
                            ' With gblnUseDataTanto set, each line keeps its own staff code;
                            ' otherwise every line gets the operator in mlngTANTO.
                            cmd.Parameters.Add(":TANTO", If(gblnUseDataTanto, .lngTANTO, mlngTANTO))
                            cmd.Parameters.Add(":SIIRE", .intSIIRE)
                            cmd.Parameters.Add(":MAKER", .intMAKER)
                            cmd.Parameters.Add(":BUMON", .intBUMON)
                            cmd.Parameters.Add(":JAN", .lngJAN)
                            cmd.Parameters.Add(":ITAK", .intITAK)
                            cmd.Parameters.Add(":TAXKUBN", .intTAXKUBN)
                            cmd.Parameters.Add(":KOSU", .decKOSU)
                            cmd.Parameters.Add(":DKIN", .decDKIN)
                            cmd.Parameters.Add(":DKINS", .decDKINS)
                            cmd.Parameters.Add(":UKIN", .decUKIN)
                            cmd.Parameters.Add(":UKINS", .decUKINS)
                            cmd.Parameters.Add(":DKEI", .decDKEI)
                            cmd.Parameters.Add(":DKEIS", .decDKEIS)
                            cmd.Parameters.Add(":UKEI", .decUKEI)
                            cmd.Parameters.Add(":UKEIS", .decUKEIS)
                            cmd.Parameters.Add(":SKUBN", .intSKUBN)
                            ' If(x, "") replaces a Nothing string with an empty one before
                            ' binding; COLONAME and SIZENAME below do the same.
                            cmd.Parameters.Add(":HINBAN", If(.strHINBAN, ""))
                            cmd.Parameters.Add(":COLONO", .intCOLONO)
                            cmd.Parameters.Add(":SIZENO", .intSIZENO)
                            cmd.Parameters.Add(":KISETU", .intKISETU)
                            cmd.Parameters.Add(":COLONAME", If(.strCOLONAME, ""))
                            cmd.Parameters.Add(":SIZENAME", If(.strSIZENAME, ""))
                            cmd.Parameters.Add(":TNAERR", .intTNAERR)
                            cmd.Parameters.Add(":PGMID", mstrPGMID)
                            cmd.Parameters.Add(":TNMTNO", mintTNMTNO)
                            ' The insert stamp is built from Now as an eight-digit year-month-day
                            ' integer.
                            cmd.Parameters.Add(":INSDATE", CInt(Format(Now, "yyyyMMdd")))
                            ' The time is formatted as HHmmss and then converted to a number, so a
                            ' leading zero is lost: 09:05:07 is stored as 90507.
                            cmd.Parameters.Add(":INSTIME", CInt(Format(Now, "HHmmss")))
                            cmd.ExecuteNonQuery()
                        End Using
                    End With
                Next
                ' The commit happens only after every line is inserted, so a failure on any line
                ' leaves none of the slip in TNATZ.
                tran.Commit()
                Return True
            Catch ex As Exception
                ' The rollback removes lines already inserted, but mudtKey.intSEQ keeps the SEQ
                ' computed above.
                tran.Rollback()
                ' The exception is logged only when mobjcommDB has been set; the function returns
                ' False either way.
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR_LOG(mstrPGMID, "棚卸伝票を書き込めませんでした。", ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Adds the five key columns other than SEQ. The SELECT and the INSERT both call it, so the
        ''' two statements use the same key values.
        ''' </summary>
        Private Sub subKey_Parameters(ByVal cmd As OracleCommand)
            cmd.Parameters.Add(":KAISYA", mudtKey.intKAISYA)
            cmd.Parameters.Add(":TENPO", mudtKey.intTENPO)
            cmd.Parameters.Add(":HTNO", mudtKey.intHTNO)
            cmd.Parameters.Add(":DENP", mudtKey.intDENP)
            cmd.Parameters.Add(":KUBN", mudtKey.intKUBN)
        End Sub
    End Class
End Namespace
