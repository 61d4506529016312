' Stand-in for the ReportViewer control (Microsoft.Reporting.WinForms): only the members that frmReportViewer calls.
' RefreshReport reads the RDLC, shows its textboxes as lines of text and each Tablix's dataset rows in a grid.
Namespace Microsoft.Reporting.WinForms

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        ''' <summary>The text shown: the report's textboxes outside tables, or the error.</summary>
        Public ReadOnly Property Lines As New List(Of String)
        ''' <summary>One grid per Tablix, in the report's order.</summary>
        Public ReadOnly Property Grids As New List(Of DataGridView)

        Private ReadOnly pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}

        Public Sub New()
            Controls.Add(pnl)
        End Sub

        Public Sub RefreshReport()
            pnl.Controls.Clear()
            Lines.Clear()
            Grids.Clear()
            Try
                Dim doc As XDocument = XDocument.Load(LocalReport.ReportPath)
                For Each ds As XElement In Items(doc, "DataSet")
                    If Source(ds.Attribute("Name").Value) Is Nothing Then
                        Throw New Exception("A data source instance has not been supplied for the data source '" & ds.Attribute("Name").Value & "'.")
                    End If
                Next
                For Each tb As XElement In Items(doc, "Textbox").Where(Function(x) Not x.Ancestors().Any(Function(a) a.Name.LocalName = "Tablix"))
                    AddLine(Evaluate(tb, Nothing))
                Next
                For Each tablix As XElement In Items(doc, "Tablix")
                    Dim rows As List(Of XElement) = Items(tablix, "TablixRow").ToList()
                    Dim gv As New DataGridView With {.AllowUserToAddRows = False, .ReadOnly = True, .RowHeadersVisible = False, .BackgroundColor = Drawing.Color.White, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells, .Width = Math.Max(Width - 30, 400), .Height = 300}
                    For Each cell As XElement In Items(rows.First(), "Textbox")
                        gv.Columns.Add(cell.Attribute("Name").Value, Evaluate(cell, Nothing))
                    Next
                    Dim table As DataTable = Source(Items(tablix, "DataSetName").First().Value).Value
                    For Each r As DataRow In table.Rows
                        ' Only the first TablixRow (column headers) and the last (detail cells)
                        ' are used. Rows in between and any grouping are ignored, unlike the real
                        ' control, which renders them all.
                        gv.Rows.Add(Items(rows.Last(), "Textbox").Select(Function(c) Evaluate(c, r)).ToArray())
                    Next
                    Grids.Add(gv)
                    pnl.Controls.Add(gv)
                Next
            Catch ex As Exception
                AddLine(ex.Message)
            End Try
        End Sub

        Private Sub AddLine(ByVal s As String)
            Lines.Add(s)
            pnl.Controls.Add(New Label With {.Text = s, .AutoSize = True})
        End Sub

        Private Shared Function Items(ByVal x As XContainer, ByVal name As String) As IEnumerable(Of XElement)
            Return x.Descendants().Where(Function(e) e.Name.LocalName = name)
        End Function

        Private Function Source(ByVal name As String) As ReportDataSource
            Return LocalReport.DataSources.FirstOrDefault(Function(d) d.Name = name)
        End Function

        ''' <summary>A textbox's text runs, each a literal, ="text", =Fields!x.Value (of row) or =First(Fields!x.Value, "dataset").</summary>
        Private Function Evaluate(ByVal tb As XElement, ByVal row As DataRow) As String
            Dim s As String = ""
            For Each v As XElement In Items(tb, "Value")
                Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(v.Value, "^=(First\()?Fields!(\w+)\.Value(?:,\s*""(\w+)""\))?$")
                If m.Success AndAlso m.Groups(1).Success Then
                    Dim t As DataTable = Source(m.Groups(3).Value).Value
                    If t.Rows.Count > 0 Then s &= t.Rows(0)(m.Groups(2).Value).ToString()
                ElseIf m.Success Then
                    If row IsNot Nothing Then s &= row(m.Groups(2).Value).ToString()
                ElseIf v.Value.StartsWith("=""") Then
                    s &= v.Value.Substring(2, v.Value.Length - 3)
                Else
                    ' A value that matches none of the handled forms, such as any other expression
                    ' starting with =, is shown here as its raw text, whereas the real viewer
                    ' would evaluate it.
                    s &= v.Value
                End If
            Next
            Return s
        End Function
    End Class

End Namespace
