Imports System.Data.SqlClient

''' <summary>
''' Form for the systemjgszl table (加工商): the grid lists its rows, the tabs add, edit and delete one.
''' TextBox1 to TextBox5 on the add tab and TextBox6 to TextBox10 on the edit tab hold the
''' columns mc,lxr,dh,dz,bz in that order; mc must be unique. 权限(2), 权限(3) and 权限(4)
''' gate the add, edit and delete tabs.
''' </summary>
Public Class 加工商资料
    ''' <summary>
    ''' Row id that the edit and delete tabs act on. A grid click sets it; Load and every reload take
    ''' the first row (0 when the table is empty).
    ''' </summary>
    Dim id As Integer

    Private Sub 加工商资料_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        刷新()
        If DataGridView1.Rows.Count = 0 Then
            TabPage4.Parent = Nothing
            TabPage3.Parent = Nothing
        End If
        If 权限(4) = 0 Then
            TabPage4.Parent = Nothing
        End If
        If 权限(3) = 0 Then
            TabPage3.Parent = Nothing
        End If
        If 权限(2) = 0 Then
            TabPage2.Parent = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The connection from the [system] keys of config.ini, or Nothing (after its message) when the file is missing.
    ''' </summary>
    Private Function 连接() As SqlConnection
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Return Nothing
        End If
        Return New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
    End Function

    ''' <summary>
    ''' Fills the grid (column 0, the id, hidden) and shows the first row on the edit tab.
    ''' </summary>
    Private Sub 刷新()
        Dim conn As SqlConnection = 连接()
        If conn Is Nothing Then Exit Sub
        Dim adapter As New SqlDataAdapter("select * from systemjgszl", conn)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns("mc").HeaderText = "加工商名称"
        DataGridView1.Columns("lxr").HeaderText = "联系人"
        DataGridView1.Columns("dh").HeaderText = "电话"
        DataGridView1.Columns("dz").HeaderText = "地址"
        DataGridView1.Columns("bz").HeaderText = "备注"
        id = 0
        If table.Rows.Count > 0 Then
            显示(table.Rows(0))
        End If
    End Sub

    Private Sub 显示(ByVal row As DataRow)
        id = row("id")
        TextBox6.Text = row("mc").ToString
        TextBox7.Text = row("lxr").ToString
        TextBox8.Text = row("dh").ToString
        TextBox9.Text = row("dz").ToString
        TextBox10.Text = row("bz").ToString
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A click on a column header gives row index -1.
        If e.RowIndex >= 0 Then
            显示(CType(DataGridView1.Rows(e.RowIndex).DataBoundItem, DataRowView).Row)
        End If
    End Sub

    ''' <summary>
    ''' True, after its message, when a row other than rowid already has this name.
    ''' </summary>
    Private Function 已存在(ByVal conn As SqlConnection, ByVal mc As String, ByVal rowid As Integer) As Boolean
        Dim cmd As New SqlCommand("select count(*) from systemjgszl where mc=@mc and id<>@id", conn)
        cmd.Parameters.AddWithValue("@mc", mc)
        cmd.Parameters.AddWithValue("@id", rowid)
        conn.Open()
        Dim n As Integer = cmd.ExecuteScalar
        conn.Close()
        If n > 0 Then
            MsgBox("此加工商已经存在！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            Return True
        End If
        Return False
    End Function

    Private Sub AxCandyButton4_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton4.ClickEvent
        If Len(TextBox1.Text.Trim) = 0 Then
            MsgBox("请输入加工商名称！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            TextBox1.Focus()
            Exit Sub
        End If
        Dim conn As SqlConnection = 连接()
        If conn Is Nothing Then Exit Sub
        If 已存在(conn, TextBox1.Text.Trim, 0) Then
            TextBox1.Focus()
            Exit Sub
        End If
        Dim cmd As New SqlCommand("INSERT INTO systemjgszl(mc,lxr,dh,dz,bz) VALUES(@mc,@lxr,@dh,@dz,@bz)", conn)
        cmd.Parameters.AddWithValue("@mc", TextBox1.Text.Trim)
        cmd.Parameters.AddWithValue("@lxr", TextBox2.Text.Trim)
        cmd.Parameters.AddWithValue("@dh", TextBox3.Text.Trim)
        cmd.Parameters.AddWithValue("@dz", TextBox4.Text.Trim)
        cmd.Parameters.AddWithValue("@bz", TextBox5.Text.Trim)
        conn.Open()
        cmd.ExecuteNonQuery()
        conn.Close()
        writeusercz("添加加工商：" & TextBox1.Text.Trim)
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        刷新()
        If 权限(3) = 1 Then
            TabPage3.Parent = TabControl1
        End If
        If 权限(4) = 1 Then
            TabPage4.Parent = TabControl1
        End If
    End Sub

    Private Sub AxCandyButton3_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton3.ClickEvent
        If Len(TextBox6.Text.Trim) = 0 Then
            MsgBox("请输入加工商名称！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            TextBox6.Focus()
            Exit Sub
        End If
        Dim conn As SqlConnection = 连接()
        If conn Is Nothing Then Exit Sub
        If 已存在(conn, TextBox6.Text.Trim, id) Then
            TextBox6.Focus()
            Exit Sub
        End If
        Dim cmd As New SqlCommand("update [systemjgszl] set mc=@mc,lxr=@lxr,dh=@dh,dz=@dz,bz=@bz where id=@id", conn)
        cmd.Parameters.AddWithValue("@mc", TextBox6.Text.Trim)
        cmd.Parameters.AddWithValue("@lxr", TextBox7.Text.Trim)
        cmd.Parameters.AddWithValue("@dh", TextBox8.Text.Trim)
        cmd.Parameters.AddWithValue("@dz", TextBox9.Text.Trim)
        cmd.Parameters.AddWithValue("@bz", TextBox10.Text.Trim)
        cmd.Parameters.AddWithValue("@id", id)
        conn.Open()
        cmd.ExecuteNonQuery()
        conn.Close()
        writeusercz("修改加工商：" & TextBox6.Text.Trim)
        MsgBox("修改成功！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        刷新()
    End Sub

    Private Sub AxCandyButton7_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton7.ClickEvent
        Dim conn As SqlConnection = 连接()
        If conn Is Nothing Then Exit Sub
        Dim cmd As New SqlCommand("delete from systemjgszl where id=@id", conn)
        cmd.Parameters.AddWithValue("@id", id)
        conn.Open()
        cmd.ExecuteNonQuery()
        conn.Close()
        writeusercz("删除加工商：" & TextBox6.Text.Trim)
        刷新()
        If DataGridView1.Rows.Count = 0 Then
            TabPage4.Parent = Nothing
            TabPage3.Parent = Nothing
        End If
    End Sub
End Class
