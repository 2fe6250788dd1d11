''' <summary>
''' The program's one way to its database: each call opens a connection with the connection
''' string named MedicalPersonalDiary in the application's .config and runs one statement.
''' </summary>
Public Class pconn

    ' Values are sent as the parameters @p0, @p1 ... in the order they are given. The first column
    ' of the first row is returned, or Nothing where the statement yields no rows.
    Public Function MyDataCmd(ByVal sqlstr As String, ByVal ParamArray values() As Object) As Object
        Using conn As New MySqlConnection(ConfigurationManager.ConnectionStrings("MedicalPersonalDiary").ConnectionString)
            conn.Open()
            Using cmd As New MySqlCommand(sqlstr, conn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

End Class
