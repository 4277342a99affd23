' Stand-in for the Syncfusion Windows Forms library (a paid library not available here), written
' from the program's own use of it: the grouping-grid Excel export. It writes the grid as an HTML
' table saved under the given (.xls) name, which Excel and LibreOffice open as a sheet.
Imports System.IO
Imports System.Net
Imports Syncfusion.Windows.Forms.Grid.Grouping

Namespace Syncfusion.GridExcelConverter

    <Flags>
    Public Enum ConverterOptions
        [Default] = 0
        ColumnHeaders = 1
        RowHeaders = 2
        Visible = 4
    End Enum

End Namespace

Namespace Syncfusion.GroupingGridExcelConverter

    Public Class GroupingGridExcelConverterControl

        ''' <summary>When True, the cells are written with the columns' display formats.</summary>
        Public Property ExportStyle As Boolean

        Public Sub GroupingGridToExcel(grid As GridGroupingControl, fileName As String, options As Syncfusion.GridExcelConverter.ConverterOptions)
            Dim onlyVisible = (options And Syncfusion.GridExcelConverter.ConverterOptions.Visible) <> 0
            Dim cols As New List(Of GridColumnDescriptor)
            For Each c As GridColumnDescriptor In grid.TableDescriptor.Columns
                If c.Visible OrElse Not onlyVisible Then cols.Add(c)
            Next
            Using w As New StreamWriter(fileName, False, New Text.UTF8Encoding(True))
                w.WriteLine("<html><head><meta charset=""utf-8""></head><body><table border=""1"">")
                w.Write("<tr>")
                For Each c In cols
                    w.Write("<th>" & WebUtility.HtmlEncode(c.Name) & "</th>")
                Next
                w.WriteLine("</tr>")
                For Each r In grid.Table.Records
                    w.Write("<tr>")
                    For Each c In cols
                        Dim v = r.GetValue(c.Name)
                        Dim fmt = c.Appearance.AnyRecordFieldCell.Format
                        Dim s = If(ExportStyle AndAlso fmt <> "" AndAlso TypeOf v Is IFormattable,
                                   DirectCast(v, IFormattable).ToString(fmt, Nothing), Convert.ToString(v))
                        w.Write("<td>" & WebUtility.HtmlEncode(s) & "</td>")
                    Next
                    w.WriteLine("</tr>")
                Next
                w.WriteLine("</table></body></html>")
            End Using
        End Sub
    End Class

End Namespace
