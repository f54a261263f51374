Imports DevExpress.XtraPrinting
Imports Fennoren.Web.Help

''' <summary>
''' Prints the bills that each test sets up in the database of the ConnectionString setting:
''' invoice A/101 and return R/7 of store 12 to store 14, both dated 01/12/2026.
''' </summary>
Public Class CreatePrintTests
    Implements IDisposable

    ''' <summary>
    ''' Lists every table the tests fill, so one TRUNCATE in the constructor and one in Dispose
    ''' empty all of them.
    ''' </summary>
    Private Const Tables As String = "Setup, Store, OptionParameter, Option4Store, InternalSalesHeader, InternalSalesDetail"

    ''' <summary>
    ''' xUnit makes a new instance for each Fact and disposes it afterwards, so every test starts
    ''' from these rows and may change them freely.
    ''' </summary>
    Public Sub New()
        ' Rows that a stopped run or a hand-made bill left behind would clash with these.
        Execute("TRUNCATE " & Tables & ";
            INSERT INTO Setup VALUES ('Mirevio Retail');
            INSERT INTO Store VALUES (12, 'Anna Nagar', 'Mirevio', '12 Main Road', 'Anna Nagar', 'Chennai', '600040', '044-2345678', 'TIN12', 'CST12'),
                (14, 'T Nagar', NULL, '5 Usman Road', 'T Nagar', 'Chennai', '600017', '044-9876543', 'TIN14', 'CST14');
            INSERT INTO OptionParameter VALUES (1, 'BillHeaderMessage1', 'Subject to Chennai jurisdiction', true);
            INSERT INTO Option4Store VALUES (2, 1, 12, 'Goods once sold');
            INSERT INTO InternalSalesHeader VALUES (12, '2026-12-01', 'A', 101, 55, 14, 1250.50, 5, 'Madras', 'KPN Travels', 'LR-778', 'Urgent'),
                (12, '2026-12-01', 'R', 7, 56, 14, 260.50, 1, 'Madras', NULL, NULL, NULL);
            INSERT INTO InternalSalesDetail (StoreCode, BillDate, BillSeries, BillNumber, ProductCode, ProductName, Attribute1, Attribute2, Quantity, Amount) VALUES
                (12, '2026-12-01', 'A', 101, 501, 'Shirt', 'SL1', 'M', 2, 500),
                (12, '2026-12-01', 'A', 101, 502, 'Trouser', 'TR9', '32', 2, 490),
                (12, '2026-12-01', 'A', 101, 501, 'Shirt', 'SL1', 'L', 1, 260.50),
                (12, '2026-12-01', 'R', 7, 501, 'Shirt', 'SL1', 'L', 1, 260.50)")
    End Sub

    ''' <summary>
    ''' Empties the tables again so that no bill outlives its test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Execute("TRUNCATE " & Tables)
    End Sub

    ''' <summary>
    ''' Uses its own connection, opened and disposed here, so changes are finished before the report
    ''' reads the database; one command text may hold several statements.
    ''' </summary>
    Private Shared Sub Execute(ByVal sql As String)
        Using Con As Data.Common.DbConnection = Helper.GetConnection(), cmd As Data.Common.DbCommand = Con.CreateCommand()
            Con.Open()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Every printed bill is store 12's on 01/12/2026, so only the series and number vary; a caller
    ''' passes its own host when it must inspect that host afterwards.
    ''' </summary>
    Private Shared Function Print(ByVal series As String, ByVal number As Integer, Optional ByVal host As BrinoFen = Nothing) As RISPrint4Mirevio
        host = If(host, New BrinoFen)
        host.StoreCode = 12
        host.TransactionDate = New Date(2026, 12, 1)
        host.TransactionSeries = series
        host.TransactionNumber = number
        Return host.CreatePrint()
    End Function

    <Fact>
    Public Sub PrintsAnInvoice()
        Dim report As RISPrint4Mirevio = Print("A", 101)

        Assert.Equal("INVOICE", report.lblDeliveryType.Text)
        Assert.Equal("Mirevio", report.lblStoreName.Text)
        Assert.Equal("Mirevio", report.cellClientName.Text)
        ' Store 12's address parts share one line, joined by commas, with the pincode after " - ";
        ' phone, TIN and CST each take a new line.
        Assert.Equal("12 Main Road,Anna Nagar,Chennai - 600040," & vbCrLf & "Phone : 044-2345678" & vbCrLf & "TIN No : TIN12" & vbCrLf & "CST :CST12", report.lblStoreAddress.Text)
        Assert.Equal("(Goods once sold)", report.cellHeader.Text)
        Assert.Equal("T Nagar,", report.lblSalesmanAdd.Text)
        ' Store 14 fills the second address one part per line, with the header's StoreCity after
        ' the pincode and a blank line before the phone.
        Assert.Equal("5 Usman Road," & vbCrLf & "T Nagar," & vbCrLf & "Chennai - 600017," & vbCrLf & "Madras." & vbCrLf & vbCrLf &
                     "Phone : 044-9876543" & vbCrLf & "TIN No : TIN14" & vbCrLf & "CST :CST14", report.lblSManCity.Text)
        ' Amounts keep the two decimals stored in the header; total and net amount are both
        ' 1250.50.
        Assert.Equal({"101", "01/12/2026", "KPN Travels", "LR-778", "Urgent", "5", "1250.50", "1250.50"},
                     {report.lblDCNo.Text, report.lblDate.Text, report.cellTransport.Text, report.cellLRNo.Text, report.lblRemarks.Text,
                      report.cellTotalQty.Text, report.cellTotalAmt.Text, report.cellNetAmount.Text})
        Assert.Equal("Rupees One Thousand Two Hundred Fifty and Paise Fifty Only", report.cellAmtinWords.Text)

        ' Shirt M and L pair into one quantity row over one amount row; the trouser follows.
        Dim grid As DataTable = report.DataSource
        ' For three bill lines the grid has 25 rows; the first four hold the two products.
        Assert.Equal(25, grid.Rows.Count)
        ' Shirt quantity row: size M lands in Size2 and L in Size3, TotalQuantity 3 sums them, and
        ' BillAmount stays null.
        Assert.Equal({501, "Shirt", "SL1", DBNull.Value, 2D, 1D, DBNull.Value, 3D, DBNull.Value}, Cells(grid.Rows(0), "ProductCode", "ProductName", "Style", "Size1", "Size2", "Size3", "Size6", "TotalQuantity", "BillAmount"))
        ' Amount row beneath it: each size's amount sits in its own column, and BillAmount is 500
        ' + 260.5 = 760.5.
        Assert.Equal({DBNull.Value, 500D, 260.5D, DBNull.Value, 760.5D}, Cells(grid.Rows(1), "ProductCode", "Size2", "Size3", "TotalQuantity", "BillAmount"))
        ' The trouser's size 32 also takes Size3.
        Assert.Equal({502, 2D, 2D, DBNull.Value}, Cells(grid.Rows(2), "ProductCode", "Size3", "TotalQuantity", "BillAmount"))
        Assert.Equal({490D, 490D}, Cells(grid.Rows(3), "Size3", "BillAmount"))
        Assert.True(grid.Rows(4).ItemArray.All(Function(cell) IsDBNull(cell)))
        ' The third size cell reads Size3 from each grid row.
        Assert.Equal("Size3", report.cellAttr3.DataBindings.Single().DataMember)
    End Sub

    ''' <summary>
    ''' Returns the named columns in the given order, so one assertion can compare several cells of
    ''' a row.
    ''' </summary>
    Private Shared Function Cells(ByVal row As DataRow, ByVal ParamArray columns() As String) As Object()
        Return columns.Select(Function(column) row(column)).ToArray()
    End Function

    <Fact>
    Public Sub PrintsAnInvoiceReturn()
        Dim report As RISPrint4Mirevio = Print("R", 7)

        ' For a return the stores change places: store 14, which has no brand name, heads the bill
        ' by its store name, and store 12 fills the second address.
        Assert.Equal("INVOICE RETURN", report.lblDeliveryType.Text)
        Assert.Equal("T Nagar,", report.lblStoreName.Text)
        Assert.Equal("5 Usman Road,T Nagar,Chennai - 600017," & vbCrLf & "Madras." & vbCrLf & "Phone : 044-9876543" & vbCrLf & "TIN No : TIN14" & vbCrLf & "CST :CST14", report.lblStoreAddress.Text)
        Assert.Equal(TextAlignment.TopCenter, report.lblStoreAddress.TextAlignment)
        Assert.Equal("Mirevio", report.lblSalesmanAdd.Text)
        Assert.StartsWith("12 Main Road," & vbCrLf & "Anna Nagar," & vbCrLf & "Chennai - 600040,", report.lblSManCity.Text)
        Assert.Equal("", report.cellHeader.Text)
        ' The return prints no header message, and its cell shrinks to a height of 1.
        Assert.Equal(1, report.cellHeader.Size.Height)
        Assert.Equal("Rupees Two Hundred Sixty and Paise Fifty Only", report.cellAmtinWords.Text)
    End Sub

    <Fact>
    Public Sub FallsBackToTheGeneralMessageAndTheClientName()
        ' With no Option4Store row the message comes from the general OptionParameter value; with
        ' no brand name the title comes from Setup's ClientName.
        Execute("DELETE FROM Option4Store; UPDATE Store SET StoreBrandName = NULL")
        Dim report As RISPrint4Mirevio = Print("A", 101)

        Assert.Equal("(Subject to Chennai jurisdiction)", report.cellHeader.Text)
        Assert.Equal("Mirevio Retail", report.lblStoreName.Text)
    End Sub

    <Fact>
    Public Sub LeavesOutWhatTheBillDoesNotHave()
        ' TransId 55 is bill A/101; a NULL and an empty Remarks must both count as absent.
        Execute("UPDATE InternalSalesHeader SET StoreCity = NULL, Transport = NULL, LRNumber = NULL, Remarks = '' WHERE TransId = 55")
        Dim report As RISPrint4Mirevio = Print("A", 101)

        Assert.Equal({"", "", ""}, {report.cellTransport.Text, report.cellLRNo.Text, report.lblRemarks.Text})
        ' The missing StoreCity also drops out of the second address.
        Assert.DoesNotContain("Madras", report.lblSManCity.Text)
    End Sub

    <Fact>
    Public Sub ThrowsForABillThatIsNotThereAndClosesTheConnection()
        ' The host is kept so that its private connection can be checked after the failure.
        Dim host As New BrinoFen

        ' Bill A/102 does not exist, and any exception type passes.
        Assert.ThrowsAny(Of Exception)(Function() Print("A", 102, host))
        Dim Con As Data.Common.DbConnection = GetType(BrinoFen).GetField("Con", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(host)
        ' The connection must be closed even when printing throws.
        Assert.Equal(ConnectionState.Closed, Con.State)
    End Sub
End Class
