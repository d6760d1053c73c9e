' Stand-in for Oracle.DataAccess.Client (Oracle's ODP.NET client and the Oracle server behind it),
' which can't be had here. Each class hands its calls on to Npgsql and a PostgreSQL server on this
' machine. Only the members that the program calls are here. The connection string keeps Oracle's
' form, "User Id=..;Password=..;Data Source=host:port/database", and is mapped for Npgsql; the SQL
' is passed on as it is, with its :name parameters.
Imports Npgsql

Namespace Oracle.DataAccess.Client

    Public Class OracleConnection
        Implements IDisposable
        Friend ReadOnly mNpg As New NpgsqlConnection
        Private mstrConnection As String = ""

        Public Property ConnectionString As String
            Get
                Return mstrConnection
            End Get
            Set(value As String)
                mstrConnection = value
                Dim builder As New NpgsqlConnectionStringBuilder()
                For Each strPart As String In value.Split(";"c)
                    Dim intEq As Integer = strPart.IndexOf("="c)
                    If intEq < 0 Then Continue For
                    Dim strValue As String = strPart.Substring(intEq + 1).Trim()
                    Select Case strPart.Substring(0, intEq).Trim().ToUpperInvariant()
                        Case "USER ID" : builder.Username = strValue
                        Case "PASSWORD" : builder.Password = strValue
                        Case "DATA SOURCE"
                            ' host[:port][/database]
                            Dim strDb As String = strValue
                            Dim intSlash As Integer = strValue.IndexOf("/"c)
                            If intSlash >= 0 Then
                                builder.Database = strValue.Substring(intSlash + 1)
                                strDb = strValue.Substring(0, intSlash)
                            End If
                            Dim intColon As Integer = strDb.IndexOf(":"c)
                            If intColon >= 0 Then
                                builder.Port = CInt(strDb.Substring(intColon + 1))
                                strDb = strDb.Substring(0, intColon)
                            End If
                            builder.Host = strDb
                    End Select
                Next
                mNpg.ConnectionString = builder.ConnectionString
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return mNpg.State
            End Get
        End Property

        Public Sub Open()
            mNpg.Open()
        End Sub

        Public Sub Close()
            mNpg.Close()
        End Sub

        Public Function BeginTransaction() As OracleTransaction
            Return New OracleTransaction(mNpg.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mNpg.Dispose()
        End Sub
    End Class

    Public Class OracleTransaction
        Friend ReadOnly mNpg As NpgsqlTransaction

        Friend Sub New(tran As NpgsqlTransaction)
            mNpg = tran
        End Sub

        Public Sub Commit()
            mNpg.Commit()
        End Sub

        Public Sub Rollback()
            mNpg.Rollback()
        End Sub
    End Class

    Public Class OracleParameterCollection
        Private ReadOnly mNpg As NpgsqlParameterCollection

        Friend Sub New(parameters As NpgsqlParameterCollection)
            mNpg = parameters
        End Sub

        ''' <summary>
        ''' Parameters are bound here by name with the leading colon dropped, whatever their order;
        ''' ODP.NET commands bind by position unless their BindByName property is set to True.
        ''' </summary>
        Public Sub Add(strName As String, objValue As Object)
            mNpg.AddWithValue(strName.TrimStart(":"c), If(objValue, DBNull.Value))
        End Sub
    End Class

    Public Class OracleCommand
        Implements IDisposable
        Friend ReadOnly mNpg As New NpgsqlCommand
        Public ReadOnly Parameters As New OracleParameterCollection(mNpg.Parameters)

        Public Sub New(strSQL As String, cnn As OracleConnection)
            mNpg.CommandText = strSQL
            mNpg.Connection = cnn.mNpg
        End Sub

        Public WriteOnly Property Transaction As OracleTransaction
            Set(value As OracleTransaction)
                mNpg.Transaction = value.mNpg
            End Set
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return mNpg.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return mNpg.ExecuteScalar()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mNpg.Dispose()
        End Sub
    End Class

    Public Class OracleDataAdapter
        Implements IDisposable
        Private ReadOnly mNpg As NpgsqlDataAdapter

        Public Sub New(cmd As OracleCommand)
            mNpg = New NpgsqlDataAdapter(cmd.mNpg)
        End Sub

        Public Function Fill(dt As DataTable) As Integer
            Return mNpg.Fill(dt)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mNpg.Dispose()
        End Sub
    End Class

End Namespace
