' Stand-in for Telerik UI for WinForms' grid export (Telerik.WinControls.UI.Export; no registry
' serves Telerik here). Written for this project from its callers in src/: a grid's rows go to a
' CSV file or to an Excel XML spreadsheet (SpreadsheetML), in the grid's group order.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Xml

Namespace Telerik.WinControls.UI.Export

    Public Enum HiddenOption
        ExportAlways
        DoNotExport
    End Enum

    Friend Module ExportFile
        ''' <summary>The path as given when it already ends in "." and the extension, else with it added.</summary>
        Friend Function PathWithExtension(fileName As String, extension As String) As String
            If fileName.EndsWith("." & extension, StringComparison.OrdinalIgnoreCase) Then Return fileName
            Return fileName & "." & extension
        End Function

        Friend Function ExportedColumns(grid As RadGridView, hidden As HiddenOption) As List(Of GridViewDataColumn)
            Return grid.Columns.Where(Function(c) c.IsVisible OrElse hidden = HiddenOption.ExportAlways).ToList()
        End Function
    End Module

    ''' <summary>A header line of column captions, then one line per data row of raw values, each
    ''' in double quotes and comma separated. Group captions and summary rows are not written.</summary>
    Public Class ExportToCSV
        Private ReadOnly grid As RadGridView
        Public Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        Public Property FileExtension As String = "csv"
        Public Property HiddenColumnOption As HiddenOption = HiddenOption.DoNotExport

        Public Sub RunExport(fileName As String)
            Dim cols = ExportedColumns(grid, HiddenColumnOption)
            Dim quote = Function(s As String) """" & s.Replace("""", """""") & """"
            Using w As New StreamWriter(PathWithExtension(fileName, FileExtension), False, New UTF8Encoding(False))
                w.WriteLine(String.Join(",", cols.Select(Function(c) quote(c.Caption()))))
                For Each line In grid.GridLines(True).Where(Function(l) l.Row IsNot Nothing)
                    w.WriteLine(String.Join(",", cols.Select(Function(c) quote(Convert.ToString(line.Row.Cells(c.Index).Value)))))
                Next
            End Using
        End Sub
    End Class

    ''' <summary>An Excel 2003 XML workbook of the grid as shown with every group expanded: group
    ''' captions, summary rows (as text) and data rows (numbers as numbers).</summary>
    Public Class ExportToExcelML
        Private Const SS As String = "urn:schemas-microsoft-com:office:spreadsheet"
        Private ReadOnly grid As RadGridView
        Public Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        Public Property FileExtension As String = "xls"
        Public Property HiddenColumnOption As HiddenOption = HiddenOption.DoNotExport

        Public Sub RunExport(fileName As String)
            Dim cols = ExportedColumns(grid, HiddenColumnOption)
            grid.RefreshView()
            Using w = XmlWriter.Create(PathWithExtension(fileName, FileExtension), New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)})
                w.WriteStartDocument()
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("Workbook", SS)
                w.WriteAttributeString("xmlns", "ss", Nothing, SS)
                w.WriteStartElement("Worksheet", SS)
                w.WriteAttributeString("Name", SS, "Sheet1")
                w.WriteStartElement("Table", SS)
                WriteRow(w, cols.Select(Function(c) CObj(c.Caption())))
                For Each line In grid.GridLines(True)
                    If line.Group IsNot Nothing Then
                        WriteRow(w, {CObj(If(line.Group.Caption, Convert.ToString(line.Group.Key)))})
                    ElseIf line.Texts IsNot Nothing Then
                        WriteRow(w, cols.Select(Function(c) CObj(If(line.Texts.ContainsKey(c), line.Texts(c), ""))))
                    Else
                        WriteRow(w, cols.Select(Function(c) line.Row.Cells(c.Index).Value))
                    End If
                Next
                w.WriteEndDocument()
            End Using
        End Sub

        Private Shared Sub WriteRow(w As XmlWriter, values As IEnumerable(Of Object))
            w.WriteStartElement("Row", SS)
            For Each v In values
                w.WriteStartElement("Cell", SS)
                If v IsNot Nothing AndAlso Not IsDBNull(v) Then
                    Dim isNumber = TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Long
                    w.WriteStartElement("Data", SS)
                    w.WriteAttributeString("Type", SS, If(isNumber, "Number", "String"))
                    w.WriteString(Convert.ToString(v, CultureInfo.InvariantCulture))
                    w.WriteEndElement()
                End If
                w.WriteEndElement()
            Next
            w.WriteEndElement()
        End Sub
    End Class

End Namespace
