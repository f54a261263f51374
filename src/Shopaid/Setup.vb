Namespace Global.Fennoren.Shopaid
    ''' <summary>The program's setup: who the client (the company) is.</summary>
    Public Class Setup
        ''' <summary>The client's name, or "" when the setup has none.</summary>
        Public Shared Function GetClientName(ByVal Con As Data.Common.DbConnection) As String
            Using cmd As Data.Common.DbCommand = Con.CreateCommand()
                cmd.CommandText = "SELECT ClientName FROM Setup"
                Dim name As Object = cmd.ExecuteScalar()
                If name Is Nothing OrElse IsDBNull(name) Then Return ""
                Return CStr(name)
            End Using
        End Function
    End Class
End Namespace
