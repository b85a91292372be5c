''' <summary>
''' Form that shows a Crystal Reports materials report filled from a SQL Server table, and lets the
''' user zoom, page through and print it. When the viewer loads, it fills the zoom list, points the
''' report at an .rpt file under the startup folder, and builds a connection string from config.ini.
''' It then fills a DataSet from table systemclmc and binds it as the report source. The toolbar
''' handlers act on that bound viewer.
''' </summary>
Public Class 材料的报表

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged

        ' Val reads the leading number after "%" is removed, so "75%" gives 75.
        CrystalReportViewer1.Zoom(CInt(Val(Replace(ToolStripComboBox1.Text, "%", ""))))
    End Sub

    Private Sub 打印PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripButton.Click
        CrystalReportViewer1.PrintReport()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        CrystalReportViewer1.ShowNextPage()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        CrystalReportViewer1.ShowPreviousPage()
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
        Dim dad As SqlClient.SqlDataAdapter, ds As DataSet
        Dim cn As SqlClient.SqlConnection

        ToolStripComboBox1.Items.Add("25%")
        ToolStripComboBox1.Items.Add("50%")
        ToolStripComboBox1.Items.Add("75%")
        ToolStripComboBox1.Items.Add("100%")
        ToolStripComboBox1.Text = "100%"

        Dim rpt As New 系统报表

        rpt.FileName = Application.StartupPath + "\report\水晶报表材料.rpt"
        CrystalReportViewer1.DisplayGroupTree = False '取消显示报表分组树
        Dim cp As String
        cp = Application.StartupPath + "\config.ini"
        ' Dir returns an empty string when the file is absent, so the report is left unbound.
        If Dir(cp) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        cn = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", cp) & ";database=" & GetINI("system", "db", "", cp) & ";uid=" & GetINI("system", "uid", "", cp) & ";pwd=" & GetINI("system", "pwd", "", cp) & ";")
        dad = New SqlClient.SqlDataAdapter("select * from systemclmc", cn)
        ds = New DataSet
        ' Fill opens the closed connection itself and closes it again, so no explicit Open is
        ' needed.
        dad.Fill(ds, "systemclmc")
        rpt.SetDataSource(ds)
        CrystalReportViewer1.ReportSource = rpt
        cn.Close()
    End Sub
End Class
