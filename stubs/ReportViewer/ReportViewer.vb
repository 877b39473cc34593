' Stand-in for the ReportViewer control of the WinForms report viewer (Microsoft.ReportViewer.WinForms),
' with the DisplayMode and ZoomMode enums. RefreshReport shows the report of its LocalReport: the
' parameters' values as text, then each data set's rows in a grid, columns in the definition's order.
' Display mode, zoom and page settings are kept but change nothing in this plain view.
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Global.Microsoft.Reporting.WinForms

    ''' <summary>
    ''' Only PrintLayout is defined here; the library's DisplayMode also has Normal, which is the
    ''' viewer's default mode.
    ''' </summary>
    Public Enum DisplayMode
        PrintLayout = 1
    End Enum

    ''' <summary>
    ''' Lacks FullPage, which the library's ZoomMode also offers.
    ''' </summary>
    Public Enum ZoomMode
        PageWidth = 1
        Percent = 2
    End Enum

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly _report As New LocalReport()
        Private ReadOnly _page As New FlowLayoutPanel()
        ''' <summary>
        ''' Starts in PrintLayout, whereas the library viewer starts in Normal mode until
        ''' SetDisplayMode is called.
        ''' </summary>
        Private _displaymode As DisplayMode = DisplayMode.PrintLayout
        Private _printersettings As PrinterSettings
        Private _pagesettings As PageSettings

        Public Property ZoomMode As ZoomMode = ZoomMode.Percent
        Public Property ZoomPercent As Integer = 100

        Public Sub New()
            _page.Dock = DockStyle.Fill
            _page.FlowDirection = FlowDirection.TopDown
            _page.WrapContents = False
            _page.AutoScroll = True
            _page.BackColor = Color.White
            AddHandler _page.Resize, Sub() FitWidths()
            Controls.Add(_page)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _report
            End Get
        End Property

        Public ReadOnly Property PrinterSettings As PrinterSettings
            Get
                If _printersettings Is Nothing Then _printersettings = New PrinterSettings()
                Return _printersettings
            End Get
        End Property

        Public Sub SetDisplayMode(mode As DisplayMode)
            _displaymode = mode
        End Sub

        Public Sub SetPageSettings(pageSettings As PageSettings)
            _pagesettings = pageSettings
        End Sub

        Public Sub RefreshReport()
            _report.Refresh()
            _page.SuspendLayout()
            For Each c As Control In _page.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            _page.Controls.Clear()

            For Each pname In _report.ParameterNames()
                If _report.Values.ContainsKey(pname) Then
                    _page.Controls.Add(New Label With {.Name = pname, .AutoSize = True, .Text = _report.Values(pname)})
                End If
            Next

            For Each dataset In _report.DataSetNames()
                Dim grid As New DataGridView With {.Name = dataset, .ReadOnly = True, .AllowUserToAddRows = False,
                    .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .BackgroundColor = Color.White,
                    .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
                Dim fields = _report.Fields(dataset)
                For Each f In fields
                    grid.Columns.Add(f.Key, f.Key)
                Next
                Dim table = TryCast(_report.Source(dataset).Value, DataTable)
                If table IsNot Nothing Then
                    For Each row As DataRow In table.Rows
                        grid.Rows.Add(fields.Select(Function(f) If(table.Columns.Contains(f.Value), CObj(row(f.Value).ToString()), "")).ToArray())
                    Next
                End If
                grid.Height = Math.Min(600, grid.ColumnHeadersHeight + grid.RowTemplate.Height * (grid.Rows.Count + 1) +
                                       SystemInformation.HorizontalScrollBarHeight)
                _page.Controls.Add(grid)
            Next
            FitWidths()
            _page.ResumeLayout()
        End Sub

        Private Sub FitWidths()
            For Each grid In _page.Controls.OfType(Of DataGridView)()
                grid.Width = Math.Max(100, _page.ClientSize.Width - grid.Margin.Horizontal - SystemInformation.VerticalScrollBarWidth)
            Next
        End Sub
    End Class

End Namespace
