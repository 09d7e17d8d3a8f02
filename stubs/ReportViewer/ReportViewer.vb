' =====================================================================================================
' Stand-in for Microsoft.Reporting.WinForms.ReportViewer (the report viewer control): shows the
' LocalReport's title, its parameters and each data source as plain tables (grids), with a Print
' button that prints the same plain pages on the default printer, as the viewer's own print does.
' =====================================================================================================
Imports System.ComponentModel
Imports System.Drawing.Printing

<ToolboxItem(True)>
Public Class ReportViewer
    Inherits UserControl

    Private ReadOnly m_Tools As New ToolStrip()
    Private ReadOnly m_Body As New FlowLayoutPanel()
    Private m_LocalReport As New LocalReport()
    Private m_DisplayMode As DisplayMode = DisplayMode.Normal

    ''' <summary>
    ''' Zoom mode and percent are only stored here and the grids are never scaled by them, unlike
    ''' the real viewer, which zooms the rendered page.
    ''' </summary>
    Public Property ZoomMode As ZoomMode = ZoomMode.Percent
    Public Property ZoomPercent As Integer = 100
    Public Property ShowToolBar As Boolean
        Get
            Return m_Tools.Visible
        End Get
        Set(value As Boolean)
            m_Tools.Visible = value
        End Set
    End Property

    Public Sub New()
        m_Body.Dock = DockStyle.Fill
        m_Body.FlowDirection = FlowDirection.TopDown
        m_Body.WrapContents = False
        m_Body.AutoScroll = True
        m_Body.BackColor = Color.White
        m_Tools.Dock = DockStyle.Top
        m_Tools.Items.Add("Print", Nothing, Sub(s, e) PrintDialog())
        Controls.Add(m_Body)
        Controls.Add(m_Tools)
    End Sub

    <Browsable(False)>
    Public ReadOnly Property LocalReport As LocalReport
        Get
            Return m_LocalReport
        End Get
    End Property

    Public ReadOnly Property DisplayMode As DisplayMode
        Get
            Return m_DisplayMode
        End Get
    End Property

    Public Sub SetDisplayMode(mode As DisplayMode)
        ' Only the mode is kept and the body stays the same grids, whereas the real viewer
        ' switches to a print-layout page view.
        m_DisplayMode = mode
    End Sub

    ''' <summary>Shows what the report holds now.</summary>
    Public Sub RefreshReport()
        m_Body.SuspendLayout()
        m_Body.Controls.Clear()
        Dim width As Integer = Math.Max(200, m_Body.ClientSize.Width - 30)
        m_Body.Controls.Add(Caption(m_LocalReport.Title, True, width))
        If m_LocalReport.Parameters.Count > 0 Then
            Dim t As New DataTable("Parameters")
            t.Columns.Add("Name") : t.Columns.Add("Value")
            For Each p As ReportParameter In m_LocalReport.Parameters
                Dim vals(p.Values.Count - 1) As String
                p.Values.CopyTo(vals, 0)
                t.Rows.Add(p.Name, String.Join(", ", vals))
            Next
            m_Body.Controls.Add(Caption("Parameters", False, width))
            m_Body.Controls.Add(Grid(t, t.Rows.Count, width))
        End If
        For Each ds As ReportDataSource In m_LocalReport.DataSources
            Dim cols As String() = Nothing
            Dim rows As List(Of String()) = Nothing
            ReportDocument.ReadTable(ds.Value, cols, rows)
            Dim t As New DataTable(ds.Name)
            For Each c As String In cols
                t.Columns.Add(c)
            Next
            For Each r As String() In rows
                t.Rows.Add(r)
            Next
            m_Body.Controls.Add(Caption(ds.Name, False, width))
            m_Body.Controls.Add(Grid(t, rows.Count, width))
        Next
        m_Body.ResumeLayout()
    End Sub

    ''' <summary>Empties the viewer and gives it a new, empty LocalReport.</summary>
    Public Sub Reset()
        m_Body.Controls.Clear()
        m_LocalReport = New LocalReport()
    End Sub

    ''' <summary>Prints the plain pages of the report on the default printer.</summary>
    Public Function PrintDialog() As DialogResult
        ' No print dialog appears and the result is always OK, unlike the real viewer, whose
        ' dialog lets the user pick a printer or cancel.
        Dim pages As List(Of List(Of String)) = New ReportDocument(m_LocalReport).Pages()
        Dim index As Integer = 0
        Using pd As New PrintDocument()
            pd.DocumentName = m_LocalReport.Title
            AddHandler pd.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                         ReportDocument.DrawPage(e.Graphics, pages(index), e.PageBounds)
                                         index += 1
                                         e.HasMorePages = index < pages.Count
                                     End Sub
            pd.Print()
        End Using
        Return DialogResult.OK
    End Function

    Private Shared Function Caption(text As String, bold As Boolean, width As Integer) As Label
        Dim l As New Label()
        l.AutoSize = False
        l.Width = width
        l.Height = If(bold, 28, 22)
        l.Text = text
        If bold Then l.Font = New Font(l.Font.FontFamily, 12, FontStyle.Bold)
        Return l
    End Function

    Private Shared Function Grid(t As DataTable, rowCount As Integer, width As Integer) As DataGridView
        Dim g As New DataGridView()
        g.ReadOnly = True
        g.AllowUserToAddRows = False
        g.AllowUserToDeleteRows = False
        g.RowHeadersVisible = False
        g.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        g.Width = width
        g.Height = Math.Min(400, 26 + 22 * Math.Max(1, rowCount))
        g.DataSource = t
        Return g
    End Function
End Class
