Imports System.Data.SqlClient

''' <summary>
''' Lists systemcz, one row per change that writeusercz recorded (username, time, cz).
''' </summary>
Public Class 操作日志

    Private Sub 操作日志_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim configpath As String = Application.StartupPath & "\config.ini"
        ' Without config.ini the grid is left unfilled and the form still opens.
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim adapter As New SqlDataAdapter("select * from systemcz", conn)
        Dim table As New DataTable
        ' Fill opens and closes the connection itself, and loads every row with no filter or
        ' ordering.
        adapter.Fill(table)
        DataGridView1.DataSource = table
        ' These lookups need systemcz to have columns named username, time and cz. Any other
        ' columns keep their own names as headers.
        DataGridView1.Columns("username").HeaderText = "用户帐号"
        DataGridView1.Columns("time").HeaderText = "操作时间"
        DataGridView1.Columns("cz").HeaderText = "操作内容"
    End Sub
End Class
