Imports System.Data.SqlClient

''' <summary>
''' Rights of one account. CheckBox1 to CheckBox40 stand for columns a1 to j4 of systemuser, which are
''' slots 1 to 40 of 权限设置 (systemqx2). Each group box holds one letter's four slots in the order
''' 使用, 添加, 修改, 删除, grouped as 主程序's 更新菜单项权限 uses them.
''' </summary>
Public Class 权限设定
    ''' <summary>
    ''' id of the account chosen in ComboBox1; saving updates this row.
    ''' </summary>
    Dim id As Integer

    Private Function 权限框(ByVal n As Integer) As CheckBox
        Return Me.Controls.Find("CheckBox" & n, True)(0)
    End Function

    Private Sub 权限设定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim cmd As New SqlCommand("select * from systemuser", conn)
        conn.Open()
        Dim reader As SqlDataReader = cmd.ExecuteReader
        While reader.Read
            ComboBox1.Items.Add(Trim(reader("用户帐号")))
        End While
        reader.Close()
        conn.Close()
        ' Choosing the first account loads its rights through SelectedIndexChanged.
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim cmd As New SqlCommand("select id from systemuser where 用户帐号=@zh", conn)
        cmd.Parameters.AddWithValue("@zh", ComboBox1.Text)
        conn.Open()
        id = cmd.ExecuteScalar
        conn.Close()
        读取权限()
    End Sub

    ''' <summary>
    ''' Fills the check boxes from the account's row. 主程序 takes 权限 = 权限设置 as one array, so a new
    ''' array is made first: reading another account must not change the rights of the one logged in.
    ''' </summary>
    Private Sub 读取权限()
        ReDim 权限设置(41)
        systemqx2(id)
        For i As Integer = 1 To 40
            权限框(i).Checked = (权限设置(i) <> 0)
        Next
    End Sub

    Private Sub AxCandyButton1_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton1.ClickEvent
        If id = 0 Then
            MsgBox("请选择帐号！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            Exit Sub
        End If
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim cmd As New SqlCommand("", conn)
        Dim sql As String = ""
        ' Slot n is column Mid("abcdefghij", (n - 1) \ 4 + 1, 1) & ((n - 1) Mod 4 + 1): 1 is a1, 40 is j4.
        For i As Integer = 1 To 40
            Dim lie As String = Mid("abcdefghij", (i - 1) \ 4 + 1, 1) & ((i - 1) Mod 4 + 1)
            sql = sql & IIf(i = 1, "", ",") & lie & "=@" & lie
            cmd.Parameters.AddWithValue("@" & lie, IIf(权限框(i).Checked, 1, 0))
        Next
        cmd.CommandText = "update [systemuser] set " & sql & " where id=@id"
        cmd.Parameters.AddWithValue("@id", id)
        conn.Open()
        cmd.ExecuteNonQuery()
        conn.Close()
        writeusercz("修改帐号权限：" & ComboBox1.Text)
        读取权限()
        ' 主程序's Timer2 applies 权限设置 to the menus when this account is the one logged in.
        需要重新更新菜单项权限帐号 = ComboBox1.Text
        需要重新更新菜单项权限 = True
        MsgBox("保存成功！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
    End Sub
End Class
