Imports System.Data.SqlClient

''' <summary>
''' The program's first window: checks the account and password against systemuser, loads the
''' account's rights and shows 主程序. It is only hidden then, since closing it ends the program;
''' 主程序's 重新登陆 shows it again.
''' </summary>
Public Class 软件登陆

    Private Sub 软件登陆_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then 登陆()
    End Sub

    Private Sub AxCandyButton1_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCandyButton1.ClickEvent
        登陆()
    End Sub

    Private Sub AxCandyButton2_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCandyButton2.ClickEvent
        End
    End Sub

    Private Sub 登陆()
        If Len(TextBox1.Text.Trim) = 0 Then
            MsgBox("请输入用户帐号！", MsgBoxStyle.Information, "提示")
            TextBox1.Focus()
            Exit Sub
        End If
        Dim path As String
        path = Application.StartupPath & "\config.ini"
        If Dir(path, FileAttribute.Normal) = "" Then '文件存在吗？
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim con As New SqlConnection("server=" & GetINI("system", "ip", "", path) & _
              ";database=" & GetINI("system", "db", "", path) & ";uid=" & GetINI("system", "uid", "", path) & ";pwd=" & GetINI("system", "pwd", "", path) & _
              ";")
        Try
            con.Open()
        Catch
            ' 数据库设置 reports 1 when it connected (then log in again) and 2 when not: the program ends.
            Dim frm As New 数据库设置
            frm.ShowDialog()
            If 何种方式关闭数据连接设置窗口 = 2 Then End
            Exit Sub
        End Try
        Dim scm As New SqlCommand("select * from systemuser where 用户帐号=@account", con)
        scm.Parameters.AddWithValue("@account", TextBox1.Text.Trim)
        Dim dr As SqlDataReader = scm.ExecuteReader
        If Not dr.Read Then
            dr.Close()
            con.Close()
            MsgBox("此帐号不存在！", MsgBoxStyle.Information, "提示")
            TextBox1.Focus()
            Exit Sub
        End If
        If dr("password") <> TextBox2.Text.Trim Then
            dr.Close()
            con.Close()
            MsgBox("密码不正确！", MsgBoxStyle.Information, "提示")
            TextBox2.Focus()
            Exit Sub
        End If
        用户帐号 = dr("用户帐号")
        帐号类型 = dr("leixing")
        Dim id As Integer = dr("id")
        dr.Close()
        con.Close()
        systemqx(id)
        systemcls(True)
        ' The rights were just loaded, so a reload that 权限设定 asked for another account is void.
        需要重新更新菜单项权限帐号 = ""
        TextBox2.Text = ""
        ' After 重新登陆 the hidden main window still shows the last account: a new one runs its Load
        ' (operator, login row, rights) for this one.
        My.Forms.主程序 = Nothing
        Me.Hide()
        My.Forms.主程序.Show()
    End Sub
End Class
