Imports System.Data.SqlClient
Public Class 布料的报表

    ''' <summary>
    ''' Runs when the viewer control loads. It fills the zoom list, sets the report's .rpt file
    ''' under the program folder's report directory, then hands it every row of systemblmc.
    ''' </summary>
    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
        ToolStripComboBox1.Items.Add("25%")
        ToolStripComboBox1.Items.Add("50%")
        ToolStripComboBox1.Items.Add("75%")
        ToolStripComboBox1.Items.Add("100%")
        ToolStripComboBox1.Text = "100%"
        Dim rpt As New 系统报表
        rpt.FileName = Application.StartupPath & "\report\水晶报表布料.rpt"
        CrystalReportViewer1.DisplayGroupTree = False
        Dim cp As String = Application.StartupPath & "\config.ini"
        ' A missing config.ini ends the handler before ReportSource is assigned, so nothing is
        ' shown.
        If Dir(cp) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim cn As New SqlConnection("server=" & GetINI("system", "ip", "", cp) & ";database=" & GetINI("system", "db", "", cp) & ";uid=" & GetINI("system", "uid", "", cp) & ";pwd=" & GetINI("system", "pwd", "", cp) & ";")
        Dim da As New SqlDataAdapter("select * from systemblmc", cn)
        Dim ds As New DataSet
        ' Fill opens and closes the connection on its own, and gives the DataSet table the same
        ' name as the database table.
        da.Fill(ds, "systemblmc")
        rpt.SetDataSource(ds)
        CrystalReportViewer1.ReportSource = rpt
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' The zoom value is the selected text with "%" removed. For example, "50%" becomes "50",
        ' Val gives 50, and CInt passes 50 to Zoom. Text with no leading digits would give 0.
        CrystalReportViewer1.Zoom(CInt(Val(Replace(ToolStripComboBox1.Text, "%", ""))))
    End Sub

    Private Sub 打印PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripButton.Click
        CrystalReportViewer1.PrintReport()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' ToolStripButton2 moves to the next page and ToolStripButton1 moves to the previous one.
        CrystalReportViewer1.ShowNextPage()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        CrystalReportViewer1.ShowPreviousPage()
    End Sub
End Class
