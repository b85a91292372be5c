' Stand-in for the report viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer): it draws the report
' document it is given as plain pages: the report's name, its text objects' values, then the rows of the data
' set's first table, RowsPerPage rows a page, at the zoom asked for. PrintReport writes each page as a PNG file
' into the folder "printout" beside the program instead of sending it to a printer.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl

        Public Const RowsPerPage As Integer = 25
        Private _reportSource As Object
        Private _zoom As Integer = 100

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property DisplayToolbar As Boolean
        Public Property SelectionFormula As String
        Public Property ShowCloseButton As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ViewTimeSelectionFormula As String
        Public ReadOnly Property CurrentPageNumber As Integer = 1

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                _CurrentPageNumber = 1
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Zoomed As Integer
            Get
                Return _zoom
            End Get
        End Property

        Public Sub Zoom(ByVal percent As Integer)
            _zoom = Math.Max(percent, 10)
            Invalidate()
        End Sub

        Private ReadOnly Property Rows As DataTable
            Get
                Dim report = TryCast(_reportSource, ReportDocument)
                If report Is Nothing OrElse report.DataSource Is Nothing OrElse report.DataSource.Tables.Count = 0 Then Return Nothing
                Return report.DataSource.Tables(0)
            End Get
        End Property

        Public ReadOnly Property PageCount As Integer
            Get
                If Rows Is Nothing Then Return 1
                Return Math.Max(1, (Rows.Rows.Count + RowsPerPage - 1) \ RowsPerPage)
            End Get
        End Property

        Public Sub ShowNextPage()
            ShowPage(_CurrentPageNumber + 1)
        End Sub

        Public Sub ShowPreviousPage()
            ShowPage(_CurrentPageNumber - 1)
        End Sub

        Public Sub ShowLastPage()
            ShowPage(PageCount)
        End Sub

        Private Sub ShowPage(ByVal page As Integer)
            _CurrentPageNumber = Math.Min(Math.Max(page, 1), PageCount)
            Invalidate()
        End Sub

        ''' <summary>Writes every page as printout\NAME-N.png beside the program.</summary>
        Public Sub PrintReport()
            Dim folder = IO.Path.Combine(Application.StartupPath, "printout")
            IO.Directory.CreateDirectory(folder)
            Dim name = IO.Path.GetFileNameWithoutExtension(If(TryCast(_reportSource, ReportDocument)?.FileName, "report"))
            For page = 1 To PageCount
                Using bmp As New Bitmap(800, 1100)
                    Using g = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        DrawPage(g, page, 100)
                    End Using
                    bmp.Save(IO.Path.Combine(folder, name & "-" & page & ".png"), Imaging.ImageFormat.Png)
                End Using
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            DrawPage(e.Graphics, _CurrentPageNumber, _zoom)
        End Sub

        Private Sub DrawPage(ByVal g As Graphics, ByVal page As Integer, ByVal zoom As Integer)
            Dim report = TryCast(_reportSource, ReportDocument)
            If report Is Nothing Then Return
            Using f As New Font(Font.FontFamily, 9.0F * zoom / 100), bold As New Font(Font.FontFamily, 12.0F * zoom / 100, FontStyle.Bold)
                Dim lineHeight = f.GetHeight(g) + 2
                Dim y As Single = 8
                g.DrawString(IO.Path.GetFileNameWithoutExtension(If(report.FileName, "")), bold, Brushes.Black, 8, y)
                y += bold.GetHeight(g) + 6
                For Each section In report.ReportDefinition.Sections
                    For Each o In section.ReportObjects
                        g.DrawString(o.Name & ": " & o.Text, f, Brushes.Black, 8, y)
                        y += lineHeight
                    Next
                Next
                Dim table = Rows
                If table IsNot Nothing Then
                    Dim columnWidth = 90.0F * zoom / 100
                    For c = 0 To table.Columns.Count - 1
                        g.DrawString(table.Columns(c).ColumnName, f, Brushes.Navy, 8 + c * columnWidth, y)
                    Next
                    y += lineHeight
                    Dim first = (page - 1) * RowsPerPage
                    For r = first To Math.Min(first + RowsPerPage, table.Rows.Count) - 1
                        For c = 0 To table.Columns.Count - 1
                            g.DrawString(Convert.ToString(table.Rows(r)(c)), f, Brushes.Black, 8 + c * columnWidth, y)
                        Next
                        y += lineHeight
                    Next
                End If
                g.DrawString("第 " & page & " / " & PageCount & " 页", f, Brushes.Gray, 8, y + lineHeight)
            End Using
        End Sub
    End Class
End Namespace
