Namespace Global.Fennoren.Web.Util4ISPrint
    ''' <summary>
    ''' Reads one internal sales bill for printing. The Hashtable names the bill: BDate, BSeries,
    ''' BNumber and SCode (date, series, number and store).
    ''' </summary>
    Public Class ISBillHelper
        ''' <summary>
        ''' The bill's header as &lt;BillInfo&gt;&lt;BillHeader .../&gt;&lt;/BillInfo&gt;, or "" when
        ''' there is no such bill. StoreCity, Transport, LRNumber and Remarks are left out when empty.
        ''' </summary>
        Public Shared Function GetInternalSalesHeader4Print(ByVal Con As Data.Common.DbConnection, ByVal ht As Hashtable) As String
            Dim sql As String = "SELECT TransId AS ""TransId"", CustomerCode AS ""CustomerCode"", BillNumber AS ""BillNumber""," &
                " to_char(BillDate, 'DD/MM/YYYY') AS ""BillDate"", BillAmount AS ""BillAmount"", TotalQuantity AS ""TotalQuantity""," &
                " StoreCity AS ""StoreCity"", Transport AS ""Transport"", LRNumber AS ""LRNumber"", Remarks AS ""Remarks""" &
                " FROM InternalSalesHeader" & BillFilter
            Dim Document As New Xml.XmlDocument
            Using cmd As Data.Common.DbCommand = BillCommand(Con, sql, ht), reader As Data.Common.DbDataReader = cmd.ExecuteReader()
                If Not reader.Read() Then Return ""
                Dim header As Xml.XmlElement = Document.CreateElement("BillHeader")
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim value As String = Convert.ToString(reader(i), Globalization.CultureInfo.InvariantCulture)
                    If value <> "" Then header.SetAttribute(reader.GetName(i), value)
                Next
                Document.AppendChild(Document.CreateElement("BillInfo")).AppendChild(header)
            End Using
            Return Document.OuterXml
        End Function

        ''' <summary>
        ''' The bill's lines as XML for DataSet.ReadXml: one Product element a line with
        ''' ProductCode, ProductName, Attribute1 (style), Attribute2 (size), Quantity and Amount.
        ''' </summary>
        Public Shared Function GetInternalSalesDetail4Print(ByVal Con As Data.Common.DbConnection, ByVal ht As Hashtable) As String
            Dim sql As String = "SELECT ProductCode AS ""ProductCode"", ProductName AS ""ProductName"", Attribute1 AS ""Attribute1""," &
                " Attribute2 AS ""Attribute2"", Quantity AS ""Quantity"", Amount AS ""Amount""" &
                " FROM InternalSalesDetail" & BillFilter & " ORDER BY LineNumber"
            Dim Lines As New DataSet("BillDetail")
            Using cmd As Data.Common.DbCommand = BillCommand(Con, sql, ht), reader As Data.Common.DbDataReader = cmd.ExecuteReader()
                Lines.Tables.Add("Product").Load(reader)
            End Using
            Return Lines.GetXml()
        End Function

        Private Const BillFilter As String = " WHERE BillDate = @BDate AND BillSeries = @BSeries AND BillNumber = @BNumber AND StoreCode = @SCode"

        Private Shared Function BillCommand(ByVal Con As Data.Common.DbConnection, ByVal sql As String, ByVal ht As Hashtable) As Data.Common.DbCommand
            Dim cmd As Data.Common.DbCommand = Con.CreateCommand()
            cmd.CommandText = sql
            For Each name As String In New String() {"BDate", "BSeries", "BNumber", "SCode"}
                Dim param As Data.Common.DbParameter = cmd.CreateParameter()
                param.ParameterName = name
                param.Value = ht(name)
                cmd.Parameters.Add(param)
            Next
            cmd.Parameters("BDate").DbType = DbType.Date
            Return cmd
        End Function
    End Class
End Namespace
