Imports DevExpress.XtraReports.UI
Imports Fennoren.InternalSales.Transaction

''' <summary>
''' Does the host program's part for one bill: sets it on a BrinoFen, calls CreatePrint and
''' writes the report to the output file as text.
''' </summary>
Module Program
    Function Main(ByVal args() As String) As Integer
        If args.Length <> 5 Then
            Console.Error.WriteLine("usage: Example.exe StoreCode BillDate(yyyy-MM-dd) Series Number OutputFile")
            Return 2
        End If
        Try
            Dim Print As New BrinoFen
            Print.StoreCode = CInt(args(0))
            Print.TransactionDate = Date.ParseExact(args(1), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            Print.TransactionSeries = args(2)
            Print.TransactionNumber = CInt(args(3))
            Print.FilePath = args(4)
            CType(Print.CreatePrint(), XtraReport).ExportToText(Print.FilePath)
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
    End Function
End Module
