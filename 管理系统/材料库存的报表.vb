' Loads the materials stock report. It reads connection settings from config.ini beside the
' executable and fills a DataSet from table systemcgjc as the report's data source. It then scans
' the same table again with a reader, totalling zl by jclx into four report text fields. The
' toolbar handlers only drive the viewer's zoom, printing and paging.
Imports System.Data.SqlClient

Public Class 材料库存的报表
    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
        Dim thsl As Decimal, bz As Decimal, skl As Decimal
        ToolStripComboBox1.Items.Add("25%")
        ToolStripComboBox1.Items.Add("50%")
        ToolStripComboBox1.Items.Add("75%")
        ToolStripComboBox1.Items.Add("100%")
        ToolStripComboBox1.Text = "100%"
        '数据库参数*********************************************************
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim conn As SqlConnection
        Dim dr As SqlDataReader
        Dim inifile As String
        '初始化报表-------------------------------------------------------
        Dim rpt As New 系统报表
        Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject
        rpt.FileName = Application.StartupPath & "\report\报表材料库存.rpt"
        CrystalReportViewer1.DisplayGroupTree = False
        '设置数据库连接----------------------------------------------------
        inifile = Application.StartupPath & "\config.ini"
        ' Dir returns an empty string when the file is absent, and then only a message is shown
        ' and the viewer gets no report source.
        If Dir(inifile) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
        Else
            ' All four values come from the system section, and a missing key leaves that part of
            ' the connection string empty.
            conn = New SqlConnection("server=" & GetINI("system", "ip", "", inifile) & ";" _
             & "database=" & GetINI("system", "db", "", inifile) & ";" _
             & "uid=" & GetINI("system", "uid", "", inifile) & ";" _
             & "pwd=" & GetINI("system", "pwd", "", inifile) & ";")
            cmd = New SqlCommand("select * from systemcgjc", conn)
            da = New SqlDataAdapter("select * from systemcgjc", conn)
            ds = New DataSet
            ' Fill opens and closes the connection by itself, so the explicit Open below serves
            ' only the reader.
            da.Fill(ds, "systemcgjc")
            rpt.SetDataSource(ds)
            CrystalReportViewer1.ReportSource = rpt
            conn.Open()
            dr = cmd.ExecuteReader()
            ' Rows with jclx 2 add to skl and rows with jclx 3 subtract from it, so zl 10 and zl 4
            ' net to 6. Any other jclx value is skipped.
            Do While dr.Read()
                If Val(dr.Item("jclx")) = 0 Then thsl += Val(dr.Item("zl"))
                If Val(dr.Item("jclx")) = 1 Then bz += Val(dr.Item("zl"))
                If Val(dr.Item("jclx")) = 2 Then skl += Val(dr.Item("zl"))
                If Val(dr.Item("jclx")) = 3 Then skl -= Val(dr.Item("zl"))
            Loop
            txt = rpt.Section2.ReportObjects("Text12")
            txt.Text = thsl
            txt = rpt.Section2.ReportObjects("Text16")
            txt.Text = bz
            txt = rpt.Section2.ReportObjects("Text17")
            txt.Text = skl
            txt = rpt.Section2.ReportObjects("Text18")
            ' The last field is the remainder, so thsl 100, bz 20 and skl 6 show 74.
            txt.Text = thsl - bz - skl

            ' Calls the previous-page handler directly rather than through a click.
            ToolStripButton1_Click(e, e)
            dr.Close()
            conn.Close()
        End If
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' "75%" becomes "75", which Val turns into the zoom value 75.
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
End Class
