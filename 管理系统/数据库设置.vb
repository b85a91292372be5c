Imports System.Data.SqlClient

''' <summary>
''' Edits the [system] keys ip, db, uid and pwd of config.ini and tries the connection they give.
''' 何种方式关闭数据连接设置窗口 tells the opener how the window ended: 1 connected, 2 not (the login
''' window then ends the program). Load clears it to 0, so closing without a working connection gives 2.
''' </summary>
Public Class 数据库设置

    Private Sub 数据库设置_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing config.ini reads as empty keys; the connect button writes the file once the settings connect.
        Dim configpath As String = Application.StartupPath & "\config.ini"
        TextBox1.Text = GetINI("system", "ip", "", configpath)
        TextBox2.Text = GetINI("system", "db", "", configpath)
        TextBox3.Text = GetINI("system", "uid", "", configpath)
        TextBox4.Text = GetINI("system", "pwd", "", configpath)
        何种方式关闭数据连接设置窗口 = 0
    End Sub

    Private Sub AxCandyButton1_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton1.ClickEvent
        If Len(TextBox1.Text.Trim) = 0 Then
            MsgBox("请输入服务器地址！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            TextBox1.Focus()
            Exit Sub
        End If
        If Len(TextBox2.Text.Trim) = 0 Then
            MsgBox("请输入数据库名！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            TextBox2.Focus()
            Exit Sub
        End If
        Dim configpath As String = Application.StartupPath & "\config.ini"
        Dim conn As New SqlConnection("server=" & TextBox1.Text.Trim & ";database=" & TextBox2.Text.Trim & ";uid=" & TextBox3.Text.Trim & ";pwd=" & TextBox4.Text.Trim & ";")
        Try
            conn.Open()
            conn.Close()
        Catch ex As Exception
            ' The window stays open so the settings can be corrected and tried again.
            何种方式关闭数据连接设置窗口 = 2
            MsgBox("数据库连接失败！" & ex.Message, MsgBoxStyle.Critical, "错误")
            Exit Sub
        End Try
        ' Only settings that connect are kept.
        WriteINI("system", "ip", TextBox1.Text.Trim, configpath)
        WriteINI("system", "db", TextBox2.Text.Trim, configpath)
        WriteINI("system", "uid", TextBox3.Text.Trim, configpath)
        WriteINI("system", "pwd", TextBox4.Text.Trim, configpath)
        何种方式关闭数据连接设置窗口 = 1
        MsgBox("数据库连接成功！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        Me.Close()
    End Sub

    Private Sub AxCandyButton2_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton2.ClickEvent
        Me.Close()
    End Sub

    Private Sub 数据库设置_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If 何种方式关闭数据连接设置窗口 <> 1 Then
            何种方式关闭数据连接设置窗口 = 2
        End If
    End Sub
End Class
