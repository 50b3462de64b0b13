Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Data access of the business layer: the SQLite database of the "DentalDb" connection string
    ''' (|DataDirectory| is the site's App_Data). SQL names its values @p0, @p1, … in argument order.
    ''' </summary>
    Friend NotInheritable Class DentalDb
        Private Sub New()
        End Sub

        Friend Shared Function Open() As Mono.Data.Sqlite.SqliteConnection
            Dim cn As New Mono.Data.Sqlite.SqliteConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DentalDb").ConnectionString)
            cn.Open()
            Return cn
        End Function

        ''' <summary>Runs one statement on an open connection and returns the first column of its first row (Nothing if none).</summary>
        Friend Shared Function Run(ByVal cn As Mono.Data.Sqlite.SqliteConnection, ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using cmd As Mono.Data.Sqlite.SqliteCommand = Command(cn, sql, values)
                Dim value As Object = cmd.ExecuteScalar()
                Return If(IsDBNull(value), Nothing, value)
            End Using
        End Function

        Friend Shared Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using cn As Mono.Data.Sqlite.SqliteConnection = Open()
                Return Run(cn, sql, values)
            End Using
        End Function

        Friend Shared Function Table(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Using cn As Mono.Data.Sqlite.SqliteConnection = Open(), cmd As Mono.Data.Sqlite.SqliteCommand = Command(cn, sql, values)
                ' Filled by hand: DataTable.Load would take the tables' keys and merge joined rows.
                Dim dt As New DataTable()
                Using rd As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader()
                    For i As Integer = 0 To rd.FieldCount - 1
                        dt.Columns.Add(rd.GetName(i), rd.GetFieldType(i))
                    Next
                    Dim row(rd.FieldCount - 1) As Object
                    While rd.Read()
                        rd.GetValues(row)
                        dt.Rows.Add(row)
                    End While
                End Using
                Return dt
            End Using
        End Function

        Friend Shared Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Using cn As Mono.Data.Sqlite.SqliteConnection = Open(), cmd As Mono.Data.Sqlite.SqliteCommand = Command(cn, sql, values)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Runs work on one connection in a transaction, committed when work returns True. An exception
        ''' is logged and gives False, which the page's saves report as a failed save.
        ''' </summary>
        Friend Shared Function InTransaction(ByVal work As Func(Of Mono.Data.Sqlite.SqliteConnection, Boolean), <System.Runtime.CompilerServices.CallerMemberName> Optional ByVal caller As String = "") As Boolean
            Try
                Using cn As Mono.Data.Sqlite.SqliteConnection = Open(), tx As Mono.Data.Sqlite.SqliteTransaction = cn.BeginTransaction()
                    If Not work(cn) Then Return False
                    tx.Commit()
                    Return True
                End Using
            Catch ex As Exception
                Dim objGen As New GenFunction()
                objGen.AddToLogFile("Method : " & caller & " , Exception: " & ex.Message, ex, "", "")
                Return False
            End Try
        End Function

        ''' <summary>The page doubles quotes in free text for SQL literals; parameters take the text as typed.</summary>
        Friend Shared Function Unquote(ByVal text As String) As String
            Return If(text, "").Replace("''", "'")
        End Function

        Private Shared Function Command(ByVal cn As Mono.Data.Sqlite.SqliteConnection, ByVal sql As String, ByVal values() As Object) As Mono.Data.Sqlite.SqliteCommand
            Dim cmd As Mono.Data.Sqlite.SqliteCommand = cn.CreateCommand()
            cmd.CommandText = sql
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function
    End Class
End Namespace
