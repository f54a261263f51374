Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RISPrint4Mirevio
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'Creates the report's controls and puts each in its place. The stand-in renderer knows no
    'positions or fonts, so only the nesting and the captions are set here.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DetailBand
        Me.PageHeader = New PageHeaderBand
        Me.PageFooter = New PageFooterBand
        Me.ReportHeader = New ReportHeaderBand
        Me.GroupHeader1 = New GroupHeaderBand
        Me.ReportFooter = New ReportFooterBand
        Me.XrTable4 = New XRTable
        Me.XrTableRow4 = New XRTableRow
        Me.lblSalesmanAdd = New XRTableCell
        Me.XrTable3 = New XRTable
        Me.XrTableRow3 = New XRTableRow
        Me.XrTableCell4 = New XRTableCell
        Me.lblSManCity = New XRLabel
        Me.XrLabel14 = New XRLabel
        Me.XrTableCell5 = New XRTableCell
        Me.XrTable7 = New XRTable
        Me.XrTableRow5 = New XRTableRow
        Me.XrTableCell6 = New XRTableCell
        Me.XrTableCell19 = New XRTableCell
        Me.cellTransport = New XRTableCell
        Me.XrTableRow6 = New XRTableRow
        Me.XrTableCell12 = New XRTableCell
        Me.XrTableCell23 = New XRTableCell
        Me.cellLRNo = New XRTableCell
        Me.XrTableRow14 = New XRTableRow
        Me.XrTableCell20 = New XRTableCell
        Me.XrTableCell24 = New XRTableCell
        Me.XrTableCell21 = New XRTableCell
        Me.XrTableRow9 = New XRTableRow
        Me.XrTableCell16 = New XRTableCell
        Me.XrTableCell39 = New XRTableCell
        Me.XrTableCell17 = New XRTableCell
        Me.XrTable5 = New XRTable
        Me.XrTableRow7 = New XRTableRow
        Me.lblInvoice = New XRTableCell
        Me.XrTableCell11 = New XRTableCell
        Me.lblDCNo = New XRTableCell
        Me.XrTableRow8 = New XRTableRow
        Me.CellDate = New XRTableCell
        Me.XrTableCell13 = New XRTableCell
        Me.lblDate = New XRTableCell
        Me.lblDeliveryType = New XRLabel
        Me.XrTable1 = New XRTable
        Me.XrTableRow1 = New XRTableRow
        Me.XrTableCell1 = New XRTableCell
        Me.XrPictureBox1 = New XRPictureBox
        Me.XrTableCell2 = New XRTableCell
        Me.lblStoreAddress = New XRLabel
        Me.cellHeader = New XRLabel
        Me.lblStoreName = New XRLabel
        Me.XrTable12 = New XRTable
        Me.XrTableRow19 = New XRTableRow
        Me.cellProductCode = New XRTableCell
        Me.cellProductName = New XRTableCell
        Me.cellStyle = New XRTableCell
        Me.cellAttr1 = New XRTableCell
        Me.cellAttr2 = New XRTableCell
        Me.cellAttr3 = New XRTableCell
        Me.cellAttr4 = New XRTableCell
        Me.cellAttr5 = New XRTableCell
        Me.cellAttr6 = New XRTableCell
        Me.cellQuantity = New XRTableCell
        Me.cellAmount = New XRTableCell
        Me.XrTable2 = New XRTable
        Me.XrTableRow2 = New XRTableRow
        Me.XrTableCell3 = New XRTableCell
        Me.XrTable8 = New XRTable
        Me.XrTableRow13 = New XRTableRow
        Me.XrTableCell18 = New XRTableCell
        Me.cellBank = New XRTableCell
        Me.XrTable6 = New XRTable
        Me.XrTableRow10 = New XRTableRow
        Me.XrTableCell8 = New XRTableCell
        Me.cellDocBy = New XRTableCell
        Me.XrTableRow11 = New XRTableRow
        Me.XrTableCell10 = New XRTableCell
        Me.cellDraftNo = New XRTableCell
        Me.XrTableRow12 = New XRTableRow
        Me.XrTableCell14 = New XRTableCell
        Me.cellOrderNo = New XRTableCell
        Me.XrTable11 = New XRTable
        Me.XrTableRow18 = New XRTableRow
        Me.XrTableCell37 = New XRTableCell
        Me.XrTableCell38 = New XRTableCell
        Me.XrTable10 = New XRTable
        Me.XrTableRow16 = New XRTableRow
        Me.XrTableCell25 = New XRTableCell
        Me.XrTableCell26 = New XRTableCell
        Me.XrTableCell28 = New XRTableCell
        Me.XrTableCell29 = New XRTableCell
        Me.XrTableCell30 = New XRTableCell
        Me.XrTableCell27 = New XRTableCell
        Me.XrTableRow17 = New XRTableRow
        Me.XrTableCell31 = New XRTableCell
        Me.XrTableCell32 = New XRTableCell
        Me.XrTableCell33 = New XRTableCell
        Me.XrTableCell34 = New XRTableCell
        Me.XrTableCell35 = New XRTableCell
        Me.XrTableCell36 = New XRTableCell
        Me.XrTable14 = New XRTable
        Me.XrTableRow22 = New XRTableRow
        Me.XrTableCell15 = New XRTableCell
        Me.XrTable13 = New XRTable
        Me.XrTableRow20 = New XRTableRow
        Me.XrTableCell7 = New XRTableCell
        Me.XrTableRow21 = New XRTableRow
        Me.XrTableCell9 = New XRTableCell
        Me.XrTable9 = New XRTable
        Me.XrTableRow15 = New XRTableRow
        Me.XrTableCell22 = New XRTableCell
        Me.XrPanel1 = New XRPanel
        Me.cellClientName = New XRLabel
        Me.XrLabel13 = New XRLabel
        Me.XrLabel12 = New XRLabel
        Me.XrLabel11 = New XRLabel
        Me.XrLabel10 = New XRLabel
        Me.XrLabel9 = New XRLabel
        Me.cellAmtinWords = New XRLabel
        Me.XrLabel6 = New XRLabel
        Me.XrLabel7 = New XRLabel
        Me.lblRemarks = New XRLabel
        Me.XrLabel5 = New XRLabel
        Me.cellTotalQty = New XRLabel
        Me.XrLabel4 = New XRLabel
        Me.cellTotalAmt = New XRLabel
        Me.cellNetAmount = New XRLabel
        Me.XrLabel3 = New XRLabel
        Me.XrTableCell40 = New XRTableCell
        '
        'ReportHeader: this store's heading, the other store, the bill's number, date and transport
        '
        Me.XrTableCell1.Controls.Add(Me.XrPictureBox1)
        Me.XrTableCell2.Controls.AddRange({Me.lblStoreName, Me.lblStoreAddress, Me.cellHeader})
        Me.XrTableRow1.Cells.AddRange({Me.XrTableCell1, Me.XrTableCell2})
        Me.XrTable1.Rows.Add(Me.XrTableRow1)
        Me.XrTableRow4.Cells.Add(Me.lblSalesmanAdd)
        Me.XrTable4.Rows.Add(Me.XrTableRow4)
        Me.XrTableCell4.Controls.AddRange({Me.XrLabel14, Me.lblSManCity})
        Me.XrTableRow3.Cells.AddRange({Me.XrTableCell4, Me.XrTableCell5})
        Me.XrTable3.Rows.Add(Me.XrTableRow3)
        Me.lblInvoice.Text = "Invoice No"
        Me.CellDate.Text = "Date"
        Me.XrTableRow7.Cells.AddRange({Me.lblInvoice, Me.XrTableCell11, Me.lblDCNo})
        Me.XrTableRow8.Cells.AddRange({Me.CellDate, Me.XrTableCell13, Me.lblDate})
        Me.XrTable5.Rows.AddRange({Me.XrTableRow7, Me.XrTableRow8})
        Me.XrTableCell6.Text = "Transport"
        Me.XrTableCell12.Text = "L.R. No"
        Me.XrTableRow5.Cells.AddRange({Me.XrTableCell6, Me.XrTableCell19, Me.cellTransport})
        Me.XrTableRow6.Cells.AddRange({Me.XrTableCell12, Me.XrTableCell23, Me.cellLRNo})
        Me.XrTableRow14.Cells.AddRange({Me.XrTableCell20, Me.XrTableCell24, Me.XrTableCell21})
        Me.XrTableRow9.Cells.AddRange({Me.XrTableCell16, Me.XrTableCell39, Me.XrTableCell17})
        Me.XrTable7.Rows.AddRange({Me.XrTableRow5, Me.XrTableRow6, Me.XrTableRow14, Me.XrTableRow9})
        Me.XrTableRow10.Cells.AddRange({Me.XrTableCell8, Me.cellDocBy})
        Me.XrTableRow11.Cells.AddRange({Me.XrTableCell10, Me.cellDraftNo})
        Me.XrTableRow12.Cells.AddRange({Me.XrTableCell14, Me.cellOrderNo})
        Me.XrTable6.Rows.AddRange({Me.XrTableRow10, Me.XrTableRow11, Me.XrTableRow12})
        Me.XrTableRow13.Cells.AddRange({Me.XrTableCell18, Me.cellBank})
        Me.XrTable8.Rows.Add(Me.XrTableRow13)
        Me.ReportHeader.Controls.AddRange({Me.XrTable1, Me.lblDeliveryType, Me.XrTable4, Me.XrTable3, Me.XrTable5, Me.XrTable7, Me.XrTable6, Me.XrTable8})
        '
        'PageHeader: the grid's column headings; the size columns as CreatePrint groups the sizes
        '
        Me.XrTableCell15.Text = "Code"
        Me.XrTableRow22.Cells.Add(Me.XrTableCell15)
        Me.XrTable14.Rows.Add(Me.XrTableRow22)
        Me.XrTableCell7.Text = "Product Name"
        Me.XrTableCell9.Text = "Style"
        Me.XrTableRow20.Cells.Add(Me.XrTableCell7)
        Me.XrTableRow21.Cells.Add(Me.XrTableCell9)
        Me.XrTable13.Rows.AddRange({Me.XrTableRow20, Me.XrTableRow21})
        Me.XrTableCell25.Text = "Other"
        Me.XrTableCell26.Text = "M / 40"
        Me.XrTableCell28.Text = "L / 42"
        Me.XrTableCell29.Text = "XL / 44"
        Me.XrTableCell30.Text = "XXL / 46"
        Me.XrTableCell27.Text = "38"
        Me.XrTableCell32.Text = "30 / 80"
        Me.XrTableCell33.Text = "32 / 85"
        Me.XrTableCell34.Text = "34 / 90"
        Me.XrTableCell35.Text = "36 / 95"
        Me.XrTableCell36.Text = "100"
        Me.XrTableRow16.Cells.AddRange({Me.XrTableCell25, Me.XrTableCell26, Me.XrTableCell28, Me.XrTableCell29, Me.XrTableCell30, Me.XrTableCell27})
        Me.XrTableRow17.Cells.AddRange({Me.XrTableCell31, Me.XrTableCell32, Me.XrTableCell33, Me.XrTableCell34, Me.XrTableCell35, Me.XrTableCell36})
        Me.XrTable10.Rows.AddRange({Me.XrTableRow16, Me.XrTableRow17})
        Me.XrTableCell37.Text = "Qty"
        Me.XrTableCell38.Text = "Amount"
        Me.XrTableRow18.Cells.AddRange({Me.XrTableCell37, Me.XrTableCell38})
        Me.XrTable11.Rows.Add(Me.XrTableRow18)
        Me.PageHeader.Controls.AddRange({Me.XrTable14, Me.XrTable13, Me.XrTable10, Me.XrTable11})
        '
        'GroupHeader1
        '
        Me.XrTableRow15.Cells.Add(Me.XrTableCell22)
        Me.XrTable9.Rows.Add(Me.XrTableRow15)
        Me.XrTableRow2.Cells.AddRange({Me.XrTableCell3, Me.XrTableCell40})
        Me.XrTable2.Rows.Add(Me.XrTableRow2)
        Me.GroupHeader1.Controls.AddRange({Me.XrTable9, Me.XrTable2})
        '
        'Detail: the line grid, a quantity row over an amount row for each product and style
        '
        Me.XrTableRow19.Cells.AddRange({Me.cellProductCode, Me.cellProductName, Me.cellStyle, Me.cellAttr1, Me.cellAttr2, Me.cellAttr3, Me.cellAttr4, Me.cellAttr5, Me.cellAttr6, Me.cellQuantity, Me.cellAmount})
        Me.XrTable12.Rows.Add(Me.XrTableRow19)
        Me.Detail.Controls.Add(Me.XrTable12)
        '
        'ReportFooter: totals, the amount in words, remarks and the signature
        '
        Me.XrLabel5.Text = "Total Qty"
        Me.XrLabel4.Text = "Total"
        Me.XrLabel3.Text = "Net Amount"
        Me.XrLabel9.Text = "Amount in words"
        Me.XrLabel7.Text = "Remarks"
        Me.XrLabel13.Text = "Authorised Signatory"
        Me.XrPanel1.Controls.AddRange({Me.cellClientName, Me.XrLabel13, Me.XrLabel12, Me.XrLabel11, Me.XrLabel10})
        Me.ReportFooter.Controls.AddRange({Me.XrLabel5, Me.cellTotalQty, Me.XrLabel4, Me.cellTotalAmt, Me.XrLabel3, Me.cellNetAmount, Me.XrLabel9, Me.cellAmtinWords, Me.XrLabel7, Me.lblRemarks, Me.XrLabel6, Me.XrPanel1})
        '
        'RISPrint4Mirevio
        '
        Me.Bands.AddRange({Me.ReportHeader, Me.PageHeader, Me.GroupHeader1, Me.Detail, Me.ReportFooter, Me.PageFooter})
    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblSalesmanAdd As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblSManCity As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable7 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellTransport As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellLRNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblInvoice As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblDCNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents CellDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblDeliveryType As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblStoreAddress As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cellHeader As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStoreName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable12 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow19 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellProductCode As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellProductName As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellStyle As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellAttr1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellAttr2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellAttr3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellAttr4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellAttr5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellAttr6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellQuantity As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellAmount As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellBank As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable6 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellDocBy As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow11 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellDraftNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow12 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellOrderNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable11 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow18 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable10 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow16 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow17 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable14 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow22 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable13 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow21 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable9 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow15 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrPanel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents cellClientName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cellAmtinWords As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRemarks As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cellTotalQty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cellTotalAmt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cellNetAmount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTableCell40 As DevExpress.XtraReports.UI.XRTableCell
End Class
