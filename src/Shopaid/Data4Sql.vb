Namespace Global.Fennoren.Shopaid.Data4Sql
    ''' <summary>
    ''' Reads the first row of a table that matches a WHERE condition, given as the caller
    ''' writes it, for example "StoreCode=12".
    ''' </summary>
    Friend Module RowReader
        Friend Function FirstRow(ByVal table As String, ByVal filter As String, ByVal Con As Data.Common.DbConnection) As DataRow
            Dim result As New DataTable
            Using cmd As Data.Common.DbCommand = Con.CreateCommand()
                cmd.CommandText = "SELECT * FROM " & table & " WHERE " & filter
                Using reader As Data.Common.DbDataReader = cmd.ExecuteReader()
                    result.Load(reader)
                End Using
            End Using
            If result.Rows.Count = 0 Then Return Nothing
            Return result.Rows(0)
        End Function

        ''' <summary>The column as text, NULL read as "".</summary>
        Friend Function Text(ByVal row As DataRow, ByVal column As String) As String
            If row Is Nothing OrElse IsDBNull(row(column)) Then Return ""
            Return CStr(row(column))
        End Function
    End Module

    ''' <summary>A store of the chain. A filter that matches no store leaves every field "".</summary>
    Public Class Store
        Public ReadOnly Property StoreName As String
        Public ReadOnly Property StoreBrandName As String
        Public ReadOnly Property Address1 As String
        Public ReadOnly Property Address2 As String
        Public ReadOnly Property Address3 As String
        Public ReadOnly Property Pincode As String
        Public ReadOnly Property LandLine As String
        Public ReadOnly Property TINNumber As String
        Public ReadOnly Property CSTNumber As String

        Public Sub New(ByVal filter As String, ByVal Con As Data.Common.DbConnection)
            Dim row As DataRow = FirstRow("Store", filter, Con)
            StoreName = Text(row, "StoreName")
            StoreBrandName = Text(row, "StoreBrandName")
            Address1 = Text(row, "Address1")
            Address2 = Text(row, "Address2")
            Address3 = Text(row, "Address3")
            Pincode = Text(row, "Pincode")
            LandLine = Text(row, "LandLine")
            TINNumber = Text(row, "TINNumber")
            CSTNumber = Text(row, "CSTNumber")
        End Sub
    End Class

    ''' <summary>An option of the program: its general value, and whether stores may override it.</summary>
    Public Class OptionParameter
        Public ReadOnly Property ParameterID As Integer
        Public ReadOnly Property ParameterValue As String
        Public ReadOnly Property IsStoreSpecific As Boolean

        Public Sub New(ByVal filter As String, ByVal Con As Data.Common.DbConnection)
            Dim row As DataRow = FirstRow("OptionParameter", filter, Con)
            If row Is Nothing Then Return
            ParameterID = row("ParameterID")
            ParameterValue = Text(row, "ParameterValue")
            IsStoreSpecific = row("IsStoreSpecific")
        End Sub
    End Class

    ''' <summary>One store's own value of a store-specific option.</summary>
    Public Class Option4Store
        Public ReadOnly Property StoreSpecificValue As String

        Public Sub New(ByVal filter As String, ByVal Con As Data.Common.DbConnection)
            Dim row As DataRow = FirstRow("Option4Store", filter, Con)
            If row Is Nothing Then Throw New Option4StoreNotFoundException(filter)
            StoreSpecificValue = Text(row, "StoreSpecificValue")
        End Sub
    End Class

    ''' <summary>Thrown when a store has no row of its own for an option.</summary>
    Public Class Option4StoreNotFoundException
        Inherits Exception

        Public Sub New(ByVal filter As String)
            MyBase.New("No Option4Store row where " & filter)
        End Sub
    End Class
End Namespace
