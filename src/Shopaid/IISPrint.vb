Namespace Global.Fennoren.Shopaid.Interfaces
    ''' <summary>
    ''' A print plug-in: the host sets the transaction it prints through these properties.
    ''' </summary>
    Public Interface IISPrint
        Property FilePath() As String
        Property Mode() As String
        Property StoreCode() As Integer
        Property TerminalNumber() As Integer
        Property TransactionDate() As Date
        Property TransactionNumber() As Integer
        Property TransactionSeries() As String
        Property Type() As String
    End Interface
End Namespace
