''' <summary>
''' Shows a Crystal Reports file from the startup folder, filled with every row of the systemgyszl
''' SQL table, and drives the viewer from a toolbar. Connection settings come from config.ini
''' through GetINI before the DataSet is filled and set as the report's source. The zoom, print and
''' paging handlers only work once the Load handler has assigned the report source.
''' </summary>
Public Class 供应商的报表

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Strips the percent sign and converts the rest with Val. For example, "75%" becomes 75,
        ' while text that isn't a number becomes 0.
        CrystalReportViewer1.Zoom(CInt(Val(Replace(ToolStripComboBox1.Text, "%", ""))))
    End Sub

    Private Sub 打印PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripButton.Click
        CrystalReportViewer1.PrintReport()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        CrystalReportViewer1.ShowNextPage()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click '上一页
        CrystalReportViewer1.ShowPreviousPage()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
        ToolStripComboBox1.Items.Add("25%")
        ToolStripComboBox1.Items.Add("50%")
        ToolStripComboBox1.Items.Add("75%")
        ToolStripComboBox1.Items.Add("100%")
        ToolStripComboBox1.Text = "100%"
        Dim RPT As New 系统报表
        RPT.FileName = Application.StartupPath & "\report\水晶报表供应商.rpt"
        CrystalReportViewer1.DisplayGroupTree = False
        Dim configpath As String = Application.StartupPath & "\config.ini"
        ' Dir returns an empty string when the file is missing. Exiting here leaves the viewer
        ' with no report source.
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        ' Server, database, user and password come from the system section of config.ini. A
        ' missing key becomes an empty value.
        Dim cn As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim da As New SqlClient.SqlDataAdapter("select * from systemgyszl ", cn)
        Dim ds As New DataSet
        ' Fill opens the closed connection itself and closes it again when it finishes.
        da.Fill(ds, "systemgyszl")
        RPT.SetDataSource(ds)
        CrystalReportViewer1.ReportSource = RPT
        cn.Close()
    End Sub
End Class
