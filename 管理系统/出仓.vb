Imports System.Data.SqlClient

''' <summary>
''' Cloth shipped to a customer: rows of systemcc with lx 0, numbered from systembh.cc.
''' 权限(26) gates the add tab and 权限(28) the delete tab.
''' </summary>
Public Class 出仓

    ''' <summary>Row id that the delete tab acts on; a reload takes the first row, a grid click the row clicked.</summary>
    Dim id As Integer

    ''' <summary>
    ''' Fills the cloth list from systemblmc and the customer list from systemkhzl over one
    ''' connection, preselects the first item of each, and removes the add tab without `权限(26)`. It
    ''' then calls `列表`. When config.ini is missing, it stops after its message, so `列表` never runs.
    ''' </summary>
    Private Sub 出仓_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim cmd As New SqlCommand("select * from systemblmc", conn)
        conn.Open()
        Dim reader As SqlDataReader = cmd.ExecuteReader
        While reader.Read
            ComboBox1.Items.Add(reader("布料分类名称"))
        End While
        ' The first reader is closed before the second command runs, because a connection without
        ' multiple active result sets allows only one open reader.
        reader.Close()
        cmd = New SqlCommand("select * from systemkhzl", conn)
        reader = cmd.ExecuteReader
        While reader.Read
            ComboBox2.Items.Add(reader("mc"))
        End While
        reader.Close()
        conn.Close()
        ' Preselecting the first items lets an untouched form pass the empty-text checks in the
        ' save handler.
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0
        If 权限(26) = 0 Then
            TabPage2.Parent = Nothing
        End If
        列表()
    End Sub

    ''' <summary>
    ''' Lists the shipments, takes the first as the one to delete (the delete tab goes while there is none)
    ''' and shows the next number.
    ''' </summary>
    Sub 列表()
        Dim configpath As String = Application.StartupPath & "\config.ini"
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim da As New SqlDataAdapter("select * from systemcc where lx=0", conn)
        Dim table As New DataTable
        da.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        ' Columns from index 5 on are hidden, then only column 7 is shown again as the date. These
        ' indexes follow the column order of systemcc, so changing its columns shifts what is
        ' shown.
        For k As Integer = 5 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(k).Visible = False
        Next
        DataGridView1.Columns(1).HeaderText = "出仓单号"
        DataGridView1.Columns(2).HeaderText = "布料名称"
        DataGridView1.Columns(3).HeaderText = "重量(公斤)"
        DataGridView1.Columns(4).HeaderText = "客户"
        DataGridView1.Columns(7).Visible = True
        DataGridView1.Columns(7).HeaderText = "日期"
        DataGridView1.AutoResizeColumns()
        ' With no shipment, `id` is 0 and the delete tab is removed. Otherwise the first row
        ' becomes the delete target, and the tab comes back only with `权限(28)` = 1. The `Parent`
        ' check keeps it from being added twice.
        If DataGridView1.Rows.Count = 0 Then
            id = 0
            TextBox4.Text = ""
            TabPage4.Parent = Nothing
        Else
            id = DataGridView1.Rows(0).Cells(0).Value
            TextBox4.Text = DataGridView1.Rows(0).Cells(1).Value.ToString
            If 权限(28) = 1 And TabPage4.Parent Is Nothing Then
                TabPage4.Parent = TabControl1
            End If
        End If
        读取编号()
        TextBox1.Text = 格式化编号("cc", 出仓编号)
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A click on a column header gives row index -1.
        If e.RowIndex >= 0 Then
            id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            TextBox4.Text = DataGridView1.Rows(e.RowIndex).Cells(1).Value.ToString
        End If
    End Sub

    Private Sub AxCandyButton1_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton1.ClickEvent
        ' The checks run in order: cloth, customer, empty weight, then non-number weight. Each one
        ' stops the save, and `重量价钱` shows its own message before returning True on a refusal.
        If Len(ComboBox1.Text) = 0 Then
            MsgBox("请选择布料！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            Exit Sub
        End If
        If Len(ComboBox2.Text) = 0 Then
            MsgBox("请选择客户！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            Exit Sub
        End If
        If Len(TextBox2.Text.Trim) = 0 Then
            MsgBox("请输入重量！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            TextBox2.Focus()
            Exit Sub
        End If
        If 重量价钱(TextBox2.Text.Trim, TextBox2, "重量只能输入数字！") Then Exit Sub
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        ' The number is read again here, so a shipment saved meanwhile elsewhere is not numbered twice.
        读取编号()
        Dim bh As String = 格式化编号("cc", 出仓编号)
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim cmd As New SqlCommand("INSERT INTO systemcc(bh,bl,cczl,kh,jsr,time,lx) VALUES(@bh,@bl,@cczl,@kh,@jsr,@time,0)", conn)
        cmd.Parameters.AddWithValue("@bh", bh)
        cmd.Parameters.AddWithValue("@bl", ComboBox1.Text)
        ' `Val` is safe to use here because `重量价钱` has already refused any non-number text.
        cmd.Parameters.AddWithValue("@cczl", Val(TextBox2.Text.Trim))
        cmd.Parameters.AddWithValue("@kh", ComboBox2.Text)
        cmd.Parameters.AddWithValue("@jsr", 用户帐号)
        cmd.Parameters.AddWithValue("@time", Now)
        ' Sets cc to `出仓编号` + 1 in systembh with no WHERE, after the insert on the same open
        ' connection, so the next `读取编号` gives the following number. Deleting a shipment never
        ' lowers it.
        Dim cmd1 As New SqlCommand("update [systembh] set cc=@cc", conn)
        cmd1.Parameters.AddWithValue("@cc", 出仓编号 + 1)
        conn.Open()
        cmd.ExecuteNonQuery()
        cmd1.ExecuteNonQuery()
        conn.Close()
        writeusercz("添加出仓单：" & bh)
        ' Only the weight is cleared; the cloth and customer stay selected for the next shipment.
        TextBox2.Text = ""
        列表()
    End Sub

    Private Sub AxCandyButton2_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton2.ClickEvent
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        ' Deletes the row that `列表` or the last grid click chose. The log line uses the number
        ' shown in `TextBox4` for that row.
        Dim cmd As New SqlCommand("delete from systemcc where id=@id", conn)
        cmd.Parameters.AddWithValue("@id", id)
        conn.Open()
        cmd.ExecuteNonQuery()
        conn.Close()
        writeusercz("删除出仓单：" & TextBox4.Text)
        列表()
    End Sub
End Class
