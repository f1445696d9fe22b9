' Stand-in for the outside report viewer library Microsoft.Reporting.WinForms (its ReportViewer control).
' It renders no RDLC: it shows the rows of each data set and the report's parameters as plain text, and a
' Refresh button raises ReportRefresh, the only place that event is raised.
Imports System.ComponentModel
Imports System.Text

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly _toolbar As New ToolStrip With {.Dock = DockStyle.Top}
        Private ReadOnly _content As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True,
            .ScrollBars = ScrollBars.Both, .WordWrap = False, .Font = New Font(FontFamily.GenericMonospace, 9)}

        Public ReadOnly Property LocalReport As New LocalReport

        ''' <summary>
        ''' Raised when the user asks for a refresh; RefreshReport does not raise it.
        ''' </summary>
        Public Event ReportRefresh(sender As Object, e As CancelEventArgs)

        Public Sub New()
            Dim refresh As New ToolStripButton("Refresh")
            AddHandler refresh.Click, Sub()
                                          Dim e As New CancelEventArgs
                                          RaiseEvent ReportRefresh(Me, e)
                                          If Not e.Cancel Then RefreshReport()
                                      End Sub
            _toolbar.Items.Add(refresh)
            Controls.Add(_content)
            Controls.Add(_toolbar)
        End Sub

        ''' <summary>
        ''' Shows the report as it stands; a fault in it is shown in place of the report.
        ''' </summary>
        Public Sub RefreshReport()
            If Not LocalReport.HasDefinition Then
                _content.Text = ""
                Return
            End If
            Try
                LocalReport.Refresh()
                Dim sb As New StringBuilder(LocalReport.ReportEmbeddedResource & vbCrLf)
                For Each dsName In LocalReport.GetDataSourceNames()
                    Dim fields = LocalReport.GetFieldNames(dsName)
                    Dim rows = RowsOf(LocalReport.DataSources.First(Function(ds) ds.Name = dsName).Value)
                    sb.AppendLine().AppendLine(dsName & " (" & rows.Count & ")")
                    If rows.Count = 1 Then
                        ' A single row (a header) reads better as one field a line.
                        For Each f In fields
                            sb.AppendLine("  " & f & ": " & Shown(ValueOf(rows(0), f)))
                        Next
                    Else
                        sb.AppendLine("  " & String.Join(" | ", fields))
                        For Each row In rows
                            sb.AppendLine("  " & String.Join(" | ", fields.Select(Function(f) Shown(ValueOf(row, f)))))
                        Next
                    End If
                Next
                sb.AppendLine().AppendLine("Parameters")
                For Each p In LocalReport.GetParameters()
                    sb.AppendLine("  " & p.Name & ": " & String.Join(", ", p.Values))
                Next
                _content.Text = sb.ToString()
                _content.Select(0, 0)
            Catch ex As Exception
                _content.Text = ex.Message
            End Try
        End Sub

        Private Shared Function RowsOf(value As Object) As List(Of Object)
            If TypeOf value Is DataTable Then Return CType(value, DataTable).Rows.Cast(Of Object)().ToList()
            If TypeOf value Is System.Collections.IEnumerable Then Return CType(value, System.Collections.IEnumerable).Cast(Of Object)().ToList()
            Return New List(Of Object)
        End Function

        Private Shared Function ValueOf(row As Object, field As String) As Object
            If TypeOf row Is DataRow Then
                Dim r = CType(row, DataRow)
                Return If(r.Table.Columns.Contains(field), r(field), Nothing)
            End If
            Dim p = row.GetType().GetProperty(field)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        Private Shared Function Shown(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            If TypeOf value Is Byte() Then Return "[" & CType(value, Byte()).Length & " bytes]"
            Return value.ToString()
        End Function

    End Class

End Namespace
