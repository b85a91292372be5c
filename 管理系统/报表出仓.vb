' Loads a Crystal Reports file and fills it with the systemcc rows where lx is 0, using a
' connection built from config.ini beside the executable. Toolbar controls then zoom, print and
' page through the report.
Imports System.Data.SqlClient
Public Class 报表出仓

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
        ' Zoom choices are stored as percentage text, which the change handler strips before
        ' zooming.
        ToolStripComboBox1.Items.Add("25%")
        ToolStripComboBox1.Items.Add("50%")
        ToolStripComboBox1.Items.Add("75%")
        ToolStripComboBox1.Items.Add("100%")
        ToolStripComboBox1.Text = "100%"
        Dim rpt As New 系统报表
        Dim SQLAdapter2 As SqlDataAdapter
        Dim SQLConn As SqlConnection
        Dim Dataset As DataSet
        Dim configpath As String
        rpt.FileName = Application.StartupPath & "\report\出仓报表.rpt"
        CrystalReportViewer1.DisplayGroupTree = False
        configpath = Application.StartupPath & "\config.ini"
        ' Dir returns an empty string for a missing file, so loading stops and the viewer gets no
        ' report.
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If

        ' Each part is read from the system section, with an empty default for an absent key.
        SQLConn = New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";" _
        & "database=" & GetINI("system", "db", "", configpath) & ";" _
        & "uid=" & GetINI("system", "uid", "", configpath) & ";" _
        & "pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        SQLAdapter2 = New SqlDataAdapter("select * from systemcc where lx=0", SQLConn)
        Dataset = New DataSet()
        ' Fill opens the closed connection itself and closes it after reading.
        SQLAdapter2.Fill(Dataset, "systemcc")
        rpt.SetDataSource(Dataset)
        CrystalReportViewer1.ReportSource = rpt
        SQLConn.Close()

    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' "75%" becomes "75" and Val gives 75, while non-numeric text gives 0.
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
End Class
