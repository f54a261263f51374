' Builds a printable internal-sales invoice or invoice-return report for one stored bill. Callers
' set the store code, transaction date, series and number through the IISPrint properties, then
' call CreatePrint. CreatePrint opens a connection, fetches the bill's header XML and detail XML,
' and fills report labels from the header and from the issuing and receiving store records. It
' then pivots the detail lines into a table holding a quantity row and an amount row per product
' and style, and binds that table to the report cells. GetBillHeaderMessage1 supplies an optional
' heading for sales invoices, using the same connection, which is closed when CreatePrint ends.
Imports System.Drawing
Imports Fennoren.Shopaid
Imports Fennoren.Shopaid.Interfaces
Imports Fennoren.Shopaid.Data4Sql
Imports Fennoren.Web.Help
Public Class BrinoFen
    Implements Fennoren.Shopaid.Interfaces.IISPrint

    Private Print_StoreCode As Integer
    Private Print_TerminalNumber As Integer
    Private Print_TransactionDate As DateTime
    Private Print_TransactionNumber As Integer
    Private Print_TransactionSeries As String
    Private Print_Type As String
    Private Print_FilePath As String
    Private Print_Mode As String
    Private Print_ImagePath As String
    ''' <summary>
    ''' Opened at the start of CreatePrint and closed in its Finally block, so it is only usable
    ''' during one CreatePrint call; GetBillHeaderMessage1 receives it as an argument.
    ''' </summary>
    Private Con As Data.Common.DbConnection
    Private ParamTable As Hashtable

    ''' <summary>
    ''' Returns the filled RISPrint4Mirevio report as Object; StoreCode, TransactionDate,
    ''' TransactionSeries and TransactionNumber must be set first because they select the bill and
    ''' the issuing store.
    ''' </summary>
    Public Function CreatePrint() As Object
        Dim Document As Xml.XmlDocument
        Dim str As New System.Text.StringBuilder
        Dim StoreBrandName As String
        Dim strDetail As String
        Dim BillMessageStr As String
        Dim BillPrint As RISPrint4Mirevio
        Dim CustomerStore As Store
        Dim strCustomerStore As New System.Text.StringBuilder
        Dim BillInfo As String
        Dim sr As IO.StringReader
        Dim ds As DataSet
        Dim objStore As Store
        Dim NumericFormatString As String

        Dim drOrg As DataRow
        Dim drNew As DataRow
        Dim drRet As DataRow

        Dim PrintTable As New DataTable
        Dim rows() As DataRow
        Dim qty As Integer
        Dim amt As Double
        Dim attribute2 As String
        Dim Row As Integer
        Dim obj As Object
        Dim nRows As Integer
        Dim BillHeader As Xml.XmlNode
        Try
            ' The helper may hand back a connection that is already open, so Open is called only
            ' when it is not.
            Con = Helper.GetConnection
            If Con.State <> ConnectionState.Open Then
                Con.Open()
            End If
            BillPrint = New RISPrint4Mirevio
            ' The same four keys locate the bill for both the header and the detail queries, so
            ' the two results describe the same transaction.
            Dim ht As New Hashtable
            ht.Add("BDate", Print_TransactionDate)
            ht.Add("BSeries", Print_TransactionSeries)
            ht.Add("BNumber", Print_TransactionNumber)
            ht.Add("SCode", Print_StoreCode)
            BillInfo = Web.Util4ISPrint.ISBillHelper.GetInternalSalesHeader4Print(Con, ht)
            strDetail = Web.Util4ISPrint.ISBillHelper.GetInternalSalesDetail4Print(Con, ht)

            ' The detail XML becomes a DataSet whose first table holds one row per bill line, with
            ' the ProductCode, ProductName, Attribute1, Attribute2, Quantity and Amount columns
            ' read in the pivot loop below.
            sr = New IO.StringReader(strDetail)
            ds = New DataSet
            ds.ReadXml(sr)
            ds.Tables(0).TableName = "Products"
            ' A header without a BillInfo element means the bill was not found; the exception
            ' names the series, number and store so the caller can tell which bill failed.
            If BillInfo.Contains("<BillInfo>") Then
                Document = New Xml.XmlDocument
                Document.LoadXml(BillInfo)
            Else
                Throw New InvalidOperationException("No header for bill " & Print_TransactionSeries & "/" & Print_TransactionNumber & " of store " & Print_StoreCode)
            End If

            ' The XPath searches from the root, and every later header value is read from this
            ' node's attributes.
            BillHeader = Document.DocumentElement.SelectSingleNode("//BillInfo/BillHeader")
            ' The issuing store is looked up with a filter string built from StoreCode; if it has
            ' no brand name, the client name from Setup is printed instead.
            objStore = New Store("StoreCode=" & Me.StoreCode, Con)
            If objStore.StoreBrandName <> String.Empty Then
                StoreBrandName = objStore.StoreBrandName
            Else
                StoreBrandName = Setup.GetClientName(Con)
            End If

            ' For a sales bill the issuing store fills the top of the report (lblStoreName,
            ' lblStoreAddress) and the receiving store fills lblSalesmanAdd and lblSManCity; the
            ' attribute text is compared to 55 through VB's implicit conversion.
            If BillHeader.Attributes("TransId").Value = 55 Then 'For Internal Sales
                ' The configured message appears only on sales invoices, wrapped in parentheses;
                ' an empty message leaves cellHeader as designed.
                BillMessageStr = GetBillHeaderMessage1(Me.StoreCode, Con)
                If BillMessageStr <> "" Then
                    BillPrint.cellHeader.Text = "(" & BillMessageStr & ")"
                End If
                BillPrint.lblDeliveryType.Text = "INVOICE"
                BillPrint.lblStoreName.Text = StoreBrandName
                BillPrint.cellClientName.Text = StoreBrandName
                ' Each address part is appended only when it is non-empty. Address3 gets no
                ' trailing comma because the pincode follows it: Address1 "A", no Address2,
                ' Address3 "C" and pincode 600001 give "A,C - 600001," then a line break.
                If objStore.Address1 <> "" Then
                    str.Append(objStore.Address1 & ",")
                End If
                If objStore.Address2 <> "" Then
                    str.Append(objStore.Address2 & ",")
                End If
                If objStore.Address3 <> "" Then
                    str.Append(objStore.Address3)
                End If
                If objStore.Pincode <> "" AndAlso objStore.Pincode <> 0 Then
                    str.Append(" - " & objStore.Pincode & ",")
                    str.Append(vbCrLf)
                End If
                If objStore.LandLine <> "" Then
                    str.Append("Phone : " & objStore.LandLine & vbCrLf)
                End If
                If objStore.TINNumber <> "" Then
                    str.Append("TIN No : " & objStore.TINNumber & vbCrLf)
                End If
                If objStore.CSTNumber <> "" Then
                    str.Append("CST :" & objStore.CSTNumber)
                End If
                ' The receiving store is found through the header's CustomerCode attribute and is
                ' treated as a store code.
                CustomerStore = New Store("StoreCode=" & BillHeader.Attributes("CustomerCode").Value, Con)
                If CustomerStore.StoreName <> "" Then
                    BillPrint.lblSalesmanAdd.Text = CustomerStore.StoreName & ","
                End If
                If CustomerStore.Address1 <> "" Then
                    strCustomerStore.Append(CustomerStore.Address1 & "," & vbCrLf)
                End If
                If CustomerStore.Address2 <> "" Then
                    strCustomerStore.Append(CustomerStore.Address2 & "," & vbCrLf)
                End If
                If CustomerStore.Address3 <> "" Then
                    ' The pincode is printed after Address3 only when its numeric value is
                    ' nonzero; when Address3 is empty, no pincode is printed for the receiving
                    ' store.
                    If Not IsDBNull(CustomerStore.Pincode) And Val(CustomerStore.Pincode) <> 0 Then
                        strCustomerStore.Append(CustomerStore.Address3 & " - " & CustomerStore.Pincode & "," & vbCrLf)
                    Else
                        strCustomerStore.Append(CustomerStore.Address3 & "," & vbCrLf)
                    End If
                End If
                ' The city comes from the bill header, not the store record. GetNamedItem returns
                ' Nothing for a missing attribute, so it is tested before reading Value. A blank
                ' line follows the city on sales invoices.
                If Not IsNothing(BillHeader.Attributes.GetNamedItem("StoreCity")) Then
                    strCustomerStore.Append(BillHeader.Attributes.GetNamedItem("StoreCity").Value & "." & vbCrLf & vbCrLf)
                End If
                If CustomerStore.LandLine <> "" Then
                    strCustomerStore.Append("Phone : " & CustomerStore.LandLine & vbCrLf)
                End If
                If CustomerStore.TINNumber <> "" Then
                    strCustomerStore.Append("TIN No : " & CustomerStore.TINNumber & vbCrLf)
                End If
                If CustomerStore.CSTNumber <> "" Then
                    strCustomerStore.Append("CST :" & CustomerStore.CSTNumber)
                End If
                BillPrint.lblSManCity.Text = strCustomerStore.ToString
                BillPrint.lblStoreAddress.Text = str.ToString
            End If

            ' For a return the roles swap: the receiving store's name and address go at the top,
            ' and the issuing store's brand and address go in the lower block. Both branches test
            ' TransId separately, but they need different values, so at most one runs; any other
            ' TransId leaves these labels unset.
            If BillHeader.Attributes("TransId").Value = 56 Then 'For Internal Sales Return
                BillPrint.lblDeliveryType.Text = "INVOICE RETURN"
                CustomerStore = New Store("StoreCode=" & BillHeader.Attributes("CustomerCode").Value, Con)
                If CustomerStore.StoreName <> "" Then
                    BillPrint.lblStoreName.Text = CustomerStore.StoreName & ","
                End If
                If objStore.Address1 <> "" Then
                    str.Append(objStore.Address1 & "," & vbCrLf)
                End If
                If objStore.Address2 <> "" Then
                    str.Append(objStore.Address2 & "," & vbCrLf)
                End If
                If objStore.Address3 <> "" Then
                    str.Append(objStore.Address3)
                End If
                ' Unlike the sales branch, the pincode line ends with a line break and is followed
                ' by a blank line.
                If objStore.Pincode <> "" AndAlso objStore.Pincode <> 0 Then
                    str.Append(" - " & objStore.Pincode & "," & vbCrLf)
                    str.Append(vbCrLf)
                End If
                If objStore.LandLine <> "" Then
                    str.Append("Phone : " & objStore.LandLine & vbCrLf)
                End If
                If objStore.TINNumber <> "" Then
                    str.Append("TIN No : " & objStore.TINNumber & vbCrLf)
                End If
                If objStore.CSTNumber <> "" Then
                    str.Append("CST :" & objStore.CSTNumber)
                End If

                ' The receiving store's first two address parts stay on one line here, separated
                ' only by commas, unlike the sales layout.
                If CustomerStore.Address1 <> "" Then
                    strCustomerStore.Append(CustomerStore.Address1 & ",")
                End If
                If CustomerStore.Address2 <> "" Then
                    strCustomerStore.Append(CustomerStore.Address2 & ",")
                End If
                If CustomerStore.Address3 <> "" Then
                    If Not IsDBNull(CustomerStore.Pincode) And Val(CustomerStore.Pincode) <> 0 Then
                        strCustomerStore.Append(CustomerStore.Address3 & " - " & CustomerStore.Pincode & "," & vbCrLf)
                    Else
                        strCustomerStore.Append(CustomerStore.Address3 & "," & vbCrLf)
                    End If
                End If

                If Not IsNothing(BillHeader.Attributes.GetNamedItem("StoreCity")) Then
                    strCustomerStore.Append(BillHeader.Attributes.GetNamedItem("StoreCity").Value & ".")
                    strCustomerStore.Append(vbCrLf)
                End If
                If CustomerStore.LandLine <> "" Then
                    strCustomerStore.Append("Phone : " & CustomerStore.LandLine & vbCrLf)
                End If
                If CustomerStore.TINNumber <> "" Then
                    strCustomerStore.Append("TIN No : " & CustomerStore.TINNumber & vbCrLf)
                End If
                If CustomerStore.CSTNumber <> "" Then
                    strCustomerStore.Append("CST :" & CustomerStore.CSTNumber)
                End If
                BillPrint.lblSalesmanAdd.Text = StoreBrandName
                ' A return has no header message, so cellHeader is reduced to a height of 1 to
                ' take up almost no space.
                BillPrint.cellHeader.Size = New Size(533, 1)
                BillPrint.lblStoreAddress.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
                BillPrint.lblStoreAddress.Text = strCustomerStore.ToString
                BillPrint.lblSManCity.Text = str.ToString
            End If

            ' These fields are filled the same way for both transaction types.
            BillPrint.lblDCNo.Text = BillHeader.Attributes("BillNumber").Value
            BillPrint.lblDate.Text = BillHeader.Attributes("BillDate").Value
            ' Transport, LRNumber and Remarks are optional header attributes. The collection
            ' indexer returns Nothing for a missing name, so reading Value without the check would
            ' throw.
            If Not IsNothing(BillHeader.Attributes.GetNamedItem("Transport")) Then
                BillPrint.cellTransport.Text = BillHeader.Attributes("Transport").Value
            End If
            If Not IsNothing(BillHeader.Attributes.GetNamedItem("LRNumber")) Then
                BillPrint.cellLRNo.Text = BillHeader.Attributes("LRNumber").Value
            End If
            If Not IsNothing(BillHeader.Attributes.GetNamedItem("Remarks")) Then
                BillPrint.lblRemarks.Text = BillHeader.Attributes("Remarks").Value
            End If
            ' BillAmount fills total, net amount and the amount in words, so all three always
            ' agree.
            BillPrint.cellTotalAmt.Text = BillHeader.Attributes("BillAmount").Value
            BillPrint.cellNetAmount.Text = BillHeader.Attributes("BillAmount").Value
            BillPrint.cellTotalQty.Text = BillHeader.Attributes("TotalQuantity").Value
            BillPrint.cellAmtinWords.Text = Helper.AmountInWords(BillHeader.Attributes("BillAmount").Value)

            '''
            '''Creating newTable for print
            '''
            PrintTable.Columns.Add(New DataColumn("ProductCode", GetType(Integer)))
            PrintTable.Columns.Add(New DataColumn("ProductName", GetType(String)))
            PrintTable.Columns.Add(New DataColumn("Style", GetType(String)))
            ' Size1 to Size6 are shared by both rows of a pair. On the first row they hold
            ' quantities per size, and on the row below they hold the matching amounts.
            PrintTable.Columns.Add(New DataColumn("Size1", System.Type.GetType("System.Decimal")))
            PrintTable.Columns.Add(New DataColumn("Size2", System.Type.GetType("System.Decimal")))
            PrintTable.Columns.Add(New DataColumn("Size3", System.Type.GetType("System.Decimal")))
            PrintTable.Columns.Add(New DataColumn("Size4", System.Type.GetType("System.Decimal")))
            PrintTable.Columns.Add(New DataColumn("Size5", System.Type.GetType("System.Decimal")))
            PrintTable.Columns.Add(New DataColumn("Size6", System.Type.GetType("System.Decimal")))
            PrintTable.Columns.Add(New DataColumn("TotalQuantity", System.Type.GetType("System.Decimal")))
            PrintTable.Columns.Add(New DataColumn("BillAmount", System.Type.GetType("System.Decimal")))
            ' Each detail line adds its quantity and amount to one size column of the pair for its
            ' product code and style, so a product sold in several sizes prints as a single pair.
            For Each obj In ds.Tables(0).Rows
                attribute2 = obj("Attribute2")
                qty = obj("Quantity")
                amt = obj("Amount")
                ' The filter matches only quantity rows, because amount rows leave ProductCode
                ' empty. Single quotes in the style are doubled so the filter expression stays
                ' valid.
                rows = PrintTable.Select("ProductCode='" & obj("ProductCode") & "' AND Style='" & Replace(obj("Attribute1"), "'", "''") & "'")
                If (rows.Length > 0) Then
                    ' The amount row is always the row just after the matched quantity row,
                    ' because each pair is added consecutively and no rows are inserted or removed
                    ' in between.
                    Row = PrintTable.Rows.IndexOf(rows(0))
                    ' Attribute2 chooses the column. "40", "30", "80" or "M" go to Size2; "42",
                    ' "32", "85" or "L" to Size3; "44", "34", "90" or "XL" to Size4; "46", "36",
                    ' "95" or "XXL" to Size5; "38" or "100" to Size6. Any other value goes to
                    ' Size1.
                    If attribute2 = "40" Or attribute2 = "30" Or attribute2 = "80" Or attribute2 = "M" Then
                        ' An empty cell counts as 0. If Size2 already holds 3 and this line has
                        ' quantity 2, it becomes 5; the amount row adds the line's amount to its
                        ' Size2 in the same way.
                        PrintTable.Rows(Row)("Size2") = IIf(PrintTable.Rows(Row)("Size2") Is Convert.DBNull, 0, PrintTable.Rows(Row)("Size2")) + qty
                        PrintTable.Rows(Row + 1)("Size2") = Format(IIf(PrintTable.Rows(Row + 1)("Size2") Is Convert.DBNull, 0, PrintTable.Rows(Row + 1)("Size2")) + amt, NumericFormatString)
                    ElseIf attribute2 = "42" Or attribute2 = "32" Or attribute2 = "85" Or attribute2 = "L" Then
                        PrintTable.Rows(Row)("Size3") = IIf(PrintTable.Rows(Row)("Size3") Is Convert.DBNull, 0, PrintTable.Rows(Row)("Size3")) + qty
                        PrintTable.Rows(Row + 1)("Size3") = Format(IIf(PrintTable.Rows(Row + 1)("Size3") Is Convert.DBNull, 0, PrintTable.Rows(Row + 1)("Size3")) + amt, NumericFormatString)
                    ElseIf attribute2 = "44" Or attribute2 = "34" Or attribute2 = "90" Or attribute2 = "XL" Then
                        PrintTable.Rows(Row)("Size4") = IIf(PrintTable.Rows(Row)("Size4") Is Convert.DBNull, 0, PrintTable.Rows(Row)("Size4")) + qty
                        PrintTable.Rows(Row + 1)("Size4") = Format(IIf(PrintTable.Rows(Row + 1)("Size4") Is Convert.DBNull, 0, PrintTable.Rows(Row + 1)("Size4")) + amt, NumericFormatString)
                    ElseIf attribute2 = "46" Or attribute2 = "36" Or attribute2 = "95" Or attribute2 = "XXL" Then
                        PrintTable.Rows(Row)("Size5") = IIf(PrintTable.Rows(Row)("Size5") Is Convert.DBNull, 0, PrintTable.Rows(Row)("Size5")) + qty
                        PrintTable.Rows(Row + 1)("Size5") = Format(IIf(PrintTable.Rows(Row + 1)("Size5") Is Convert.DBNull, 0, PrintTable.Rows(Row + 1)("Size5")) + amt, NumericFormatString)
                    ElseIf attribute2 = "38" Or attribute2 = "100" Then
                        PrintTable.Rows(Row)("Size6") = IIf(PrintTable.Rows(Row)("Size6") Is Convert.DBNull, 0, PrintTable.Rows(Row)("Size6")) + qty
                        PrintTable.Rows(Row + 1)("Size6") = Format(IIf(PrintTable.Rows(Row + 1)("Size6") Is Convert.DBNull, 0, PrintTable.Rows(Row + 1)("Size6")) + amt, NumericFormatString)
                    Else
                        PrintTable.Rows(Row)("Size1") = IIf(PrintTable.Rows(Row)("Size1") Is Convert.DBNull, 0, PrintTable.Rows(Row)("Size1")) + qty
                        PrintTable.Rows(Row + 1)("Size1") = Format(IIf(PrintTable.Rows(Row + 1)("Size1") Is Convert.DBNull, 0, PrintTable.Rows(Row + 1)("Size1")) + amt, NumericFormatString)
                    End If
                    ' TotalQuantity and BillAmount are set when the pair is created, so they need
                    ' no null check before adding.
                    PrintTable.Rows(Row)("TotalQuantity") = PrintTable.Rows(Row)("TotalQuantity") + qty
                    PrintTable.Rows(Row + 1)("BillAmount") = Format(PrintTable.Rows(Row + 1)("BillAmount") + amt, NumericFormatString)
                Else
                    ' The first new row holds the product, the style and the quantities. The
                    ' second holds only amounts, so its product and style cells print blank.
                    drOrg = PrintTable.NewRow
                    drNew = PrintTable.NewRow
                    drOrg("ProductCode") = obj("ProductCode")
                    drOrg("ProductName") = obj("ProductName")
                    drOrg("Style") = obj("Attribute1")
                    If attribute2 = "40" Or attribute2 = "30" Or attribute2 = "80" Or attribute2 = "M" Then
                        drOrg("Size2") = qty
                        drNew("Size2") = Format(amt, NumericFormatString)
                    ElseIf attribute2 = "42" Or attribute2 = "32" Or attribute2 = "85" Or attribute2 = "L" Then
                        drOrg("Size3") = qty
                        drNew("Size3") = Format(amt, NumericFormatString)
                    ElseIf attribute2 = "44" Or attribute2 = "34" Or attribute2 = "90" Or attribute2 = "XL" Then
                        ' DataRow looks up column names without regard to case, so "size4" reaches
                        ' the Size4 column.
                        drOrg("size4") = qty
                        drNew("Size4") = Format(amt, NumericFormatString)
                    ElseIf attribute2 = "46" Or attribute2 = "36" Or attribute2 = "95" Or attribute2 = "XXL" Then
                        drOrg("size5") = qty
                        drNew("Size5") = Format(amt, NumericFormatString)
                    ElseIf attribute2 = "38" Or attribute2 = "100" Then
                        drOrg("size6") = qty
                        drNew("Size6") = Format(amt, NumericFormatString)
                    Else
                        drOrg("size1") = qty
                        drNew("Size1") = Format(amt, NumericFormatString)
                    End If
                    drOrg("TotalQuantity") = qty
                    drNew("BillAmount") = Format(amt, NumericFormatString)
                    PrintTable.Rows.Add(drOrg)
                    PrintTable.Rows.Add(drNew)
                End If
            Next

            ' The table is padded with blank rows until it has 25 rows, so the report body keeps a
            ' fixed length. For example, 4 products give 8 rows, and 17 blank rows are added; a
            ' table that already has 25 or more rows is left as is.
            nRows = PrintTable.Rows.Count
            While (nRows <= 24)
                drRet = PrintTable.NewRow
                PrintTable.Rows.Add(drRet)
                nRows = nRows + 1
            End While
            ' Each report cell is bound to one column of PrintTable, so the report prints one
            ' detail band per table row, blank padding rows included.
            BillPrint.DataSource = PrintTable
            BillPrint.cellProductCode.DataBindings.Add("Text", PrintTable, "ProductCode")
            BillPrint.cellProductName.DataBindings.Add("Text", PrintTable, "ProductName")
            BillPrint.cellStyle.DataBindings.Add("Text", PrintTable, "Style")
            BillPrint.cellAttr1.DataBindings.Add("Text", PrintTable, "Size1")
            BillPrint.cellAttr2.DataBindings.Add("Text", PrintTable, "Size2")
            BillPrint.cellAttr3.DataBindings.Add("Text", PrintTable, "Size3")
            BillPrint.cellAttr4.DataBindings.Add("Text", PrintTable, "Size4")
            BillPrint.cellAttr5.DataBindings.Add("Text", PrintTable, "Size5")
            BillPrint.cellAttr6.DataBindings.Add("Text", PrintTable, "Size6")
            BillPrint.cellQuantity.DataBindings.Add("Text", PrintTable, "TotalQuantity")
            BillPrint.cellAmount.DataBindings.Add("Text", PrintTable, "BillAmount")
            Return BillPrint
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is closed whether the report was built or an exception was rethrown,
            ' so the returned report holds no open connection.
            If Not Con Is Nothing Then Con.Close()
            If Not ParamTable Is Nothing Then ParamTable.Clear()
        End Try
    End Function

    ''' <summary>
    ''' Looks up the BillHeaderMessage1 option. If the option is store-specific, it reads this
    ''' store's value from option group 2; if the store has no entry, Option4StoreNotFoundException
    ''' is caught and the general value is used. Options that are not store-specific always use the
    ''' general value.
    ''' </summary>
    Private Function GetBillHeaderMessage1(ByVal StoreCode As String, ByVal Con As Data.Common.DbConnection) As String
        Dim MsgStr As String = ""
        Try
            Dim OptionParameterObj As New OptionParameter("ParameterKey='BillHeaderMessage1'", Con)
            If OptionParameterObj.IsStoreSpecific Then
                Try
                    Dim Option4Store As New Option4Store("OptionGroupID=2 AND ParameterID=" & OptionParameterObj.ParameterID & " AND StoreCode=" & StoreCode, Con)
                    MsgStr = Option4Store.StoreSpecificValue
                Catch ex As Option4StoreNotFoundException
                    MsgStr = OptionParameterObj.ParameterValue
                End Try
            Else
                MsgStr = OptionParameterObj.ParameterValue
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return MsgStr
    End Function

    Public Property FilePath() As String Implements Fennoren.Shopaid.Interfaces.IISPrint.FilePath
        Get
            Return Print_FilePath
        End Get
        Set(ByVal value As String)
            Print_FilePath = value
        End Set
    End Property

    Public Property Mode() As String Implements Fennoren.Shopaid.Interfaces.IISPrint.Mode
        Get
            Return Print_Mode
        End Get
        Set(ByVal value As String)
            Print_Mode = value
        End Set
    End Property

    ''' <summary>
    ''' Selects the issuing store for both the address lookup and the bill query, and is passed to
    ''' GetBillHeaderMessage1 as the store code.
    ''' </summary>
    Public Property StoreCode() As Integer Implements Fennoren.Shopaid.Interfaces.IISPrint.StoreCode
        Get
            Return Print_StoreCode
        End Get
        Set(ByVal value As Integer)
            Print_StoreCode = value
        End Set
    End Property

    Public Property TerminalNumber() As Integer Implements Fennoren.Shopaid.Interfaces.IISPrint.TerminalNumber
        Get
            Return Print_TerminalNumber
        End Get
        Set(ByVal value As Integer)
            Print_TerminalNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Sent as BDate, together with the series, number and store code, to find the bill that
    ''' CreatePrint prints.
    ''' </summary>
    Public Property TransactionDate() As Date Implements Fennoren.Shopaid.Interfaces.IISPrint.TransactionDate
        Get
            Return Print_TransactionDate
        End Get
        Set(ByVal value As Date)
            Print_TransactionDate = value
        End Set
    End Property

    Public Property TransactionNumber() As Integer Implements Fennoren.Shopaid.Interfaces.IISPrint.TransactionNumber
        Get
            Return Print_TransactionNumber
        End Get
        Set(ByVal value As Integer)
            Print_TransactionNumber = value
        End Set
    End Property

    Public Property TransactionSeries() As String Implements Fennoren.Shopaid.Interfaces.IISPrint.TransactionSeries
        Get
            Return Print_TransactionSeries
        End Get
        Set(ByVal value As String)
            Print_TransactionSeries = value
        End Set
    End Property

    Public Property Type() As String Implements Fennoren.Shopaid.Interfaces.IISPrint.Type
        Get
            Return Print_Type
        End Get
        Set(ByVal value As String)
            Print_Type = value
        End Set
    End Property
End Class
