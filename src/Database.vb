Imports Mono.Data.Sqlite

Namespace DBHelper
    ''' <summary>
    ''' The program's one SQLite file beside the program; every call opens it, runs one statement
    ''' with its values as parameters @p0, @p1, ... and closes it again.
    ''' </summary>
    Public Class Database
        ''' <summary>
        ''' Shared and writable, so setting it points every Database instance at another file; each
        ''' Run reads it afresh when building its connection string.
        ''' </summary>
        Public Shared FileName As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "shd.db")

        ''' <summary>
        ''' Each call opens its own connection, binds args by position and hands the ready command
        ''' to work. The Using block disposes the command and connection whether work returns or
        ''' throws, so nothing stays open between calls.
        ''' </summary>
        Private Function Run(Of T)(ByVal sql As String, ByVal args() As Object, ByVal work As Func(Of SqliteCommand, T)) As T
            Using cn As New SqliteConnection("Data Source=" & FileName), cmd As SqliteCommand = cn.CreateCommand()
                cn.Open()
                cmd.CommandText = sql
                For i As Integer = 0 To args.Length - 1
                    ' Parameter names follow position, so args(0) fills @p0 and args(2) fills @p2;
                    ' a Nothing argument is bound as SQL NULL.
                    cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
                Next
                ' work must read everything it needs before returning, because the connection
                ' closes as soon as Run leaves the Using block.
                Return work(cmd)
            End Using
        End Function

        Public Function GetTable(ByVal sql As String, ByVal ParamArray args() As Object) As DataTable
            Return Run(sql, args, Function(cmd)
                                      Dim dt As New DataTable
                                      Using da As New SqliteDataAdapter(cmd)
                                          da.Fill(dt)
                                      End Using
                                      Return dt
                                  End Function)
        End Function

        Public Function GetView(ByVal sql As String, ByVal ParamArray args() As Object) As DataView
            ' The view wraps a table that is already filled, so later changes to the file do not
            ' show in it.
            Return New DataView(GetTable(sql, args))
        End Function

        Public Function Execute(ByVal sql As String, ByVal ParamArray args() As Object) As Integer
            Return Run(sql, args, Function(cmd) cmd.ExecuteNonQuery())
        End Function

        Public Function GetValue(ByVal sql As String, ByVal ParamArray args() As Object) As Object
            Return Run(sql, args, Function(cmd) cmd.ExecuteScalar())
        End Function

        ''' <summary>Replaces the row whose keyColumn is oldKey (if any) by a row of the given columns.</summary>
        Public Sub Save(ByVal table As String, ByVal keyColumn As String, ByVal oldKey As Object, ByVal cols() As String, ByVal vals() As Object)
            ' Deleting first lets Save both create and replace a row: when oldKey matches nothing,
            ' only the insert below takes effect.
            Execute("DELETE FROM " & table & " WHERE " & keyColumn & "=@p0", oldKey)
            ' One placeholder per column, matched by position to vals. For three columns this
            ' gives @p0, @p1 and @p2, so vals needs the same length as cols.
            Dim ps = Array.ConvertAll(Enumerable.Range(0, cols.Length).ToArray(), Function(i) "@p" & i)
            Execute("INSERT INTO " & table & "(" & String.Join(",", cols) & ") VALUES(" & String.Join(",", ps) & ")", vals)
        End Sub
    End Class
End Namespace
