' Stand-in for DevExpress XtraReports, which no registry here serves: only the types and members
' that the project calls. ExportToText writes the report as plain text, with no fonts, positions
' or paging.
Namespace DevExpress.XtraPrinting
    Public Enum TextAlignment
        TopLeft
        TopCenter
    End Enum
End Namespace

Namespace DevExpress.XtraReports.UI
    ' A binding reads its column from the row of the report's DataSource being printed.
    Public Class XRBinding
        Public Sub New(ByVal propertyName As String, ByVal dataMember As String)
            Me.PropertyName = propertyName
            Me.DataMember = dataMember
        End Sub
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataMember As String
    End Class

    Public Class XRBindingCollection
        Inherits List(Of XRBinding)
        Public Overloads Sub Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Add(New XRBinding(propertyName, dataMember))
        End Sub
    End Class

    Public Class XRControl
        Public Property Text As String = ""
        Public Property Size As Size
        Public Property TextAlignment As DevExpress.XtraPrinting.TextAlignment
        Public ReadOnly Property Controls As New List(Of XRControl)
        Public ReadOnly Property DataBindings As New XRBindingCollection

        ' The text as printed for one row of the report's data: a Text binding reads its column.
        Friend Function PrintedText(ByVal row As DataRow) As String
            For Each binding As XRBinding In DataBindings
                If binding.PropertyName = "Text" AndAlso row IsNot Nothing Then Return row(binding.DataMember).ToString()
            Next
            Return Text
        End Function

        Friend Overridable Sub Export(ByVal writer As IO.TextWriter, ByVal row As DataRow)
            Dim printed As String = PrintedText(row)
            If printed <> "" Then writer.WriteLine(printed)
            For Each child As XRControl In Controls
                child.Export(writer, row)
            Next
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    Public Class XRPanel
        Inherits XRControl
    End Class

    Public Class XRPictureBox
        Inherits XRControl
    End Class

    Public Class XRTable
        Inherits XRControl
        Public ReadOnly Property Rows As List(Of XRControl)
            Get
                Return Controls
            End Get
        End Property
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public ReadOnly Property Cells As List(Of XRControl)
            Get
                Return Controls
            End Get
        End Property

        ' A row prints its cells on one line, then what the cells hold.
        Friend Overrides Sub Export(ByVal writer As IO.TextWriter, ByVal row As DataRow)
            writer.WriteLine(String.Join(vbTab, Cells.ConvertAll(Function(cell) cell.PrintedText(row))).TrimEnd())
            For Each cell As XRControl In Cells
                For Each child As XRControl In cell.Controls
                    child.Export(writer, row)
                Next
            Next
        End Sub
    End Class

    Public Class XRTableCell
        Inherits XRControl
    End Class

    Public Class Band
        Inherits XRControl
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class GroupHeaderBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class XtraReport
        Inherits System.ComponentModel.Component
        Public ReadOnly Property Bands As New List(Of Band)
        Public Property DataSource As Object

        ' Writes the bands in order; the detail band once for each row of DataSource.
        Public Sub ExportToText(ByVal path As String)
            Using writer As New IO.StreamWriter(path)
                For Each band As Band In Bands
                    If TypeOf band Is DetailBand AndAlso TypeOf DataSource Is DataTable Then
                        For Each row As DataRow In CType(DataSource, DataTable).Rows
                            band.Export(writer, row)
                        Next
                    Else
                        band.Export(writer, Nothing)
                    End If
                Next
            End Using
        End Sub
    End Class
End Namespace
