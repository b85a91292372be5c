Imports System.Data.SqlClient

''' <summary>
''' Lists systemdl, one row per login (主程序 writes them: username, time).
''' </summary>
Public Class 登陆日志

    Private Sub 登陆日志_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        ' The connection string comes from the four [system] keys of config.ini. Fill opens the
        ' connection and closes it again, so it is never opened here.
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim adapter As New SqlDataAdapter("select * from systemdl", conn)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        ' The columns are found by name, so systemdl must have username and time columns. Any
        ' other columns keep their database names as headers.
        DataGridView1.Columns("username").HeaderText = "用户帐号"
        DataGridView1.Columns("time").HeaderText = "登陆时间"
    End Sub
End Class
