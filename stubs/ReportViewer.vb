' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control and its local report), with
' only the members the service calls. It renders no layout: Render("Excel") reads the report
' definition at ReportPath and writes its DataSet's fields and rows as an Excel 2003 XML workbook.
Imports System.Collections.ObjectModel
Imports System.Security
Imports System.Text
Imports System.Xml.Linq

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Implements IDisposable

        Public ReadOnly Property LocalReport As New LocalReport

        Public Sub Refresh()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Public Class ReportDataSource

        Public Sub New(ByVal name As String, ByVal dataSourceValue As DataTable)
            Me.Name = name
            Me.Value = dataSourceValue
        End Sub

        Public Property Name As String
        Public Property Value As DataTable

    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    Public Class ReportParameter

        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Value As String

    End Class

    Public Class Warning
        Public Property Message As String
    End Class

    Public Class LocalReport

        Private ReadOnly parameters As New Dictionary(Of String, String)

        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New ReportDataSourceCollection

        Private Function Definition() As XElement
            Return XDocument.Load(ReportPath).Root
        End Function

        ''' <summary>Each parameter must be one the definition declares.</summary>
        Public Sub SetParameters(ByVal values As IEnumerable(Of ReportParameter))
            Dim report As XElement = Definition()
            Dim ns As XNamespace = report.Name.Namespace
            Dim declared = report.Descendants(ns + "ReportParameter").Select(Function(p) p.Attribute("Name").Value).ToList
            For Each p In values
                If Not declared.Contains(p.Name) Then
                    Throw New InvalidOperationException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
                End If
                parameters(p.Name) = p.Value
            Next
        End Sub

        ''' <summary>
        ''' Microsoft's LocalReport also renders PDF, Word and other formats and honours deviceInfo.
        ''' This one accepts only "Excel", ignores deviceInfo and any parameters set, and always
        ''' returns no warnings or streams.
        ''' </summary>
        Public Function Render(ByVal format As String, ByVal deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            If format <> "Excel" Then Throw New NotSupportedException("Only the Excel format is rendered: " & format)
            Dim report As XElement = Definition()
            Dim ns As XNamespace = report.Name.Namespace
            ' Only the definition's first DataSet is read and checked for a supplied source,
            ' whereas the real control needs a source for every dataset the report uses.
            Dim dataSet As XElement = report.Descendants(ns + "DataSet").First
            Dim dataSetName As String = dataSet.Attribute("Name").Value
            Dim source As ReportDataSource = DataSources.FirstOrDefault(Function(d) d.Name = dataSetName)
            If source Is Nothing Then
                Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & dataSetName & "'.")
            End If
            Dim fields = dataSet.Descendants(ns + "Field").Select(Function(f) New With {.Name = f.Attribute("Name").Value, .DataField = f.Element(ns + "DataField").Value}).ToList

            Dim xml As New StringBuilder
            xml.AppendLine("<?xml version=""1.0"" encoding=""utf-8""?>")
            xml.AppendLine("<?mso-application progid=""Excel.Sheet""?>")
            xml.AppendLine("<Workbook xmlns=""urn:schemas-microsoft-com:office:spreadsheet"" xmlns:ss=""urn:schemas-microsoft-com:office:spreadsheet"">")
            xml.AppendLine("<Worksheet ss:Name=""" & SecurityElement.Escape(dataSetName) & """><Table>")
            xml.Append("<Row>")
            For Each f In fields
                xml.Append(Cell(f.Name))
            Next
            xml.AppendLine("</Row>")
            For Each row As DataRow In source.Value.Rows
                xml.Append("<Row>")
                For Each f In fields
                    xml.Append(Cell(If(source.Value.Columns.Contains(f.DataField), row(f.DataField), DBNull.Value)))
                Next
                xml.AppendLine("</Row>")
            Next
            xml.AppendLine("</Table></Worksheet></Workbook>")

            mimeType = "application/vnd.ms-excel"
            encoding = "utf-8"
            fileNameExtension = "xls"
            streams = New String() {}
            warnings = New Warning() {}
            Return New UTF8Encoding(False).GetBytes(xml.ToString)
        End Function

        Private Shared Function Cell(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return "<Cell/>"
            Dim kind As String = If(TypeOf value Is String OrElse TypeOf value Is Date OrElse TypeOf value Is Boolean, "String", "Number")
            Dim text As String = If(kind = "Number", Convert.ToString(value, Globalization.CultureInfo.InvariantCulture), value.ToString)
            Return "<Cell><Data ss:Type=""" & kind & """>" & SecurityElement.Escape(text) & "</Data></Cell>"
        End Function

    End Class

End Namespace
