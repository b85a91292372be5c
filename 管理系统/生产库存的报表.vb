''' <summary>
''' Shows a production stock report in a Crystal Reports viewer, with a toolbar for zoom, printing
''' and moving between pages. When the viewer loads, it reads the database server, name and login
''' from config.ini beside the executable. It then fills a DataSet from systemcc and binds it to the
''' report file. It adds up the cpnum column of systemscd, and adds up cczl in systemcc separately
''' for lx 0 and lx 1. It writes those sums, and a combined stock figure, into fixed text objects in
''' the report's Section2.
''' </summary>
Public Class 生产库存的报表

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged

        ' Val reads the digits left after "%" is removed, so "75%" zooms to 75, and text with no
        ' leading digits gives 0.
        CrystalReportViewer1.Zoom(Val(Replace(ToolStripComboBox1.Text, "%", "")))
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

    Private Sub CrystalReportViewer1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
        '显示库存
        '初始化工具条
        ToolStripComboBox1.Items.Add("25%")
        ToolStripComboBox1.Items.Add("50%")
        ToolStripComboBox1.Items.Add("75%")
        ToolStripComboBox1.Items.Add("100%")
        ToolStripComboBox1.Text = "100%"
        '更新数据集
        Dim cmd As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim rpt As New 系统报表
        Dim Reader As SqlClient.SqlDataReader
        Dim oInfo As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim cpsl As Decimal, clsl As Decimal, clsl1 As Decimal
        Dim conn As SqlClient.SqlConnection
        '给报表文件设置路径（文件需放在\report目录）
        rpt.FileName = Application.StartupPath & "\report\报表生产库存.rpt"
        CrystalReportViewer1.DisplayGroupTree = False
        Dim strconfigfile As String = Application.StartupPath & "\config.ini"
        ' Dir returns "" when the file is missing, so the report gets no data source and its text
        ' objects are not filled.
        If Dir(strconfigfile) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
        Else
            ' Each value comes from section "system" of config.ini, and a missing key becomes an
            ' empty string in the connection string.
            conn = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", strconfigfile) & ";database=" & GetINI("system", "db", "", strconfigfile) & ";uid=" & GetINI("system", "uid", "", strconfigfile) & ";pwd=" & GetINI("system", "pwd", "", strconfigfile) & ";")
            cmd = New SqlClient.SqlCommand("select * from systemcc", conn)
            da = New SqlClient.SqlDataAdapter("select * from systemcc", conn)
            ds = New DataSet
            ' Fill opens and closes the connection by itself, so conn is still closed here and
            ' must be opened before ExecuteReader.
            da.Fill(ds, "systemcc")
            ''end of 数据集在这里用＊从数据库里得到
            rpt.SetDataSource(ds)
            CrystalReportViewer1.ReportSource = rpt
            '链接
            conn.Open()
            Reader = cmd.ExecuteReader()
            ' A second connection is used because Reader keeps conn busy until it is closed at the
            ' end, and a SQL Server connection normally allows only one open reader at a time.
            Dim conn2 As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", strconfigfile) & ";database=" & GetINI("system", "db", "", strconfigfile) & ";uid=" & GetINI("system", "uid", "", strconfigfile) & ";pwd=" & GetINI("system", "pwd", "", strconfigfile) & ";")
            Dim cmd2 As New SqlClient.SqlCommand("select * from systemscd", conn2)
            Dim reader2 As SqlClient.SqlDataReader
            conn2.Open()
            reader2 = cmd2.ExecuteReader()
            While reader2.Read()
                cpsl = cpsl + Val(reader2("cpnum"))
                '统计成品数量
            End While
            reader2.Close()
            conn2.Close()
            '刷新
            CrystalReportViewer1.Refresh()

            While Reader.Read()
                '统计材料数量
                If (Val(Reader("lx")) = 0) Then
                    clsl = clsl + Val(Reader("cczl"))
                End If
                If (Val(Reader("lx")) = 1) Then
                    clsl1 = clsl1 + Val(Reader("cczl"))
                End If

            End While

            '填写报表
            '成品数量
            oInfo = rpt.Section2.ReportObjects("Text12")
            oInfo.Text = cpsl
            '材料数量
            oInfo = rpt.Section2.ReportObjects("Text16")
            oInfo.Text = Val(clsl)
            oInfo = rpt.Section2.ReportObjects("Text17")
            oInfo.Text = clsl1
            '库存总量
            oInfo = rpt.Section2.ReportObjects("Text18")
            ' Total equals finished goods minus the lx 0 material plus the lx 1 material; for
            ' example 500 - 200 + 50 gives 350.
            oInfo.Text = cpsl - clsl + clsl1
            '刷新
            ToolStripButton1_Click(e, e)
            Reader.Close()
            conn.Close()
        End If
    End Sub
End Class
