' Keeps the systembumen department table in a grid and lets the user add, rename and delete
' departments. Every handler reads the connection settings from config.ini beside the executable,
' opens a short-lived SqlConnection for each statement and logs changes through writeusercz. The
' fields id and mc hold the current department. Load, a grid click and the reload after every
' change set them, and rename and delete act on that id. Each time the current department changes,
' TabPage3 and TabPage4 are shown or hidden by its name and by the 权限 flags 39 and 40.
Imports System.Data.SqlClient
Public Class 部门设置
    ''' <summary>
    ''' Key of the current department. Rename and delete build their WHERE clause from it, so
    ''' whichever handler last set it decides the target row.
    ''' </summary>
    Dim id As Integer
    ''' <summary>
    ''' Name of the current department. It is compared with 系统管理 to decide whether TabPage3 and
    ''' TabPage4 stay attached.
    ''' </summary>
    Dim mc As String
    ''' <summary>
    ''' Adds the name typed in TextBox4 when Enter reaches the form's KeyDown. The steps match the
    ''' AxCandyButton4 handler: check, insert, log, then reload the grid.
    ''' </summary>
    Private Sub 部门设置_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An account type of 0 may not add departments, so the key press is ignored silently.
            If 帐号类型 = 0 Then
                Exit Sub
            End If

            If Len(TextBox4.Text.Trim) = 0 Then
                MsgBox("请输入部门名称！", MsgBoxStyle.Information, "提示")
                TextBox4.Focus()
                Exit Sub
            End If

            Dim ini As String = Application.StartupPath & "\config.ini"
            ' Dir returns an empty string when the file is absent, so no connection is attempted
            ' without settings.
            If Dir(ini) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "错误")
                Exit Sub
            End If
            ' Built from the ip, db, uid and pwd keys of the [system] section, each read with an
            ' empty default.
            Dim constr As String = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
            Dim cn1 As New SqlConnection(constr)

            Dim cn As SqlClient.SqlConnection
            Dim sql As String

            ' The duplicate check uses the same trimmed text that will be inserted, so "财务 " and
            ' "财务" count as the same name.
            Dim cmd1 As New SqlClient.SqlCommand("select * from systembumen where 部门名称=@mc", cn1)
            cmd1.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
            cn1.Open()
            Dim Rs1 As SqlClient.SqlDataReader = cmd1.ExecuteReader
            While Rs1.Read
                ' Any matching row with a positive id stops the insert, and the reader and
                ' connection are closed before leaving.
                If Rs1.Item("id") > 0 Then
                    MsgBox("此部门已经存在！", MsgBoxStyle.Information, "提示")
                    Rs1.Close()
                    cn1.Close()
                    Exit Sub
                End If
            End While
            Rs1.Close()
            cn1.Close()

            ' The string is rebuilt from the INI for the insert connection, and a new
            ' SqlConnection is used rather than reopening cn1.
            constr = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
            cn = New SqlConnection(constr)

            Dim cmd As SqlClient.SqlCommand

            sql = "INSERT INTO systembumen(部门名称) VALUES(@mc)"
            cmd = New SqlClient.SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)

            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
            ' Logged only after ExecuteNonQuery returns, so a failed insert writes no log entry.
            writeusercz("添加部门：" + TextBox4.Text.Trim)
            TextBox4.Text = ""

            constr = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
            cn = New SqlConnection(constr)

            Dim cmd2 As New SqlClient.SqlCommand("select * from systembumen", cn)
            ' Fill opens and closes the closed connection by itself, which is why cn.Open comes
            ' only afterwards for the reader.
            Dim dadapter As New SqlClient.SqlDataAdapter("select * from systembumen", cn)
            Dim table As New DataTable
            dadapter.Fill(table)
            DataGridView1.DataSource = table
            ' Column 0 is the id. It stays in the table, hidden, because the grid click reads the
            ' key from Cells(0).
            DataGridView1.Columns(0).Visible = False


            cn.Open()
            Dim Rs2 As SqlClient.SqlDataReader = cmd2.ExecuteReader
            ' Only the first row is read, so after this the current department is the first one in
            ' the table, not the one the user last clicked; its tabs follow the 系统管理 rule again.
            While Rs2.Read()
                id = Rs2.Item("id")
                mc = Rs2.Item("部门名称")
                TextBox1.Text = mc
                ' The 系统管理 department never shows TabPage3 or TabPage4. For any other department
                ' each page is reattached only when its flag is 1; with a flag of 0 the page is
                ' left as it was.
                If mc = "系统管理" Then
                    TabPage3.Parent = Nothing
                    TabPage4.Parent = Nothing
                Else
                    If 权限(39) = 1 Then
                        TabPage3.Parent = TabControl1
                    End If
                    If 权限(40) = 1 Then
                        TabPage4.Parent = TabControl1
                    End If
                End If
                Exit While
            End While
            Rs2.Close()

            cn.Close()
        End If


    End Sub

    ''' <summary>
    ''' Fills the grid and makes the first row the current department, filling TextBox1 and
    ''' TextBox3. It then removes the tab pages the user has no permission for.
    ''' </summary>
    Private Sub 部门设置_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ini As String = Application.StartupPath & "\config.ini"
        If Dir(ini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "错误")
            Exit Sub
        End If
        Dim constr As String = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
        Dim cn As New SqlConnection(constr)

        Dim cmd As New SqlClient.SqlCommand("select * from systembumen", cn)
        Dim dadapter As New SqlClient.SqlDataAdapter("select * from systembumen", cn)
        Dim table As New DataTable
        dadapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False

        cn.Open()
        Dim Rs As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' On an empty table the loop body never runs. id stays 0, mc stays unset, and the text
        ' boxes keep their designer text.
        While Rs.Read()
            id = Rs.Item("id")
            mc = Rs.Item("部门名称")
            TextBox1.Text = mc
            TextBox3.Text = mc

            If mc = "系统管理" Then
                TabPage3.Parent = Nothing
                TabPage4.Parent = Nothing
            Else
                If 权限(39) = 1 Then
                    TabPage3.Parent = TabControl1
                End If
                If 权限(40) = 1 Then
                    TabPage4.Parent = TabControl1
                End If
            End If

            Exit While
        End While
        Rs.Close()

        cn.Close()
        ' These removals run after the loop because the loop only ever attaches pages. Without
        ' them a user with flag 0 would still see pages the designer placed on TabControl1.
        ' TabPage2 depends on flag 38 alone.
        If 权限(40) = 0 Then
            TabPage4.Parent = Nothing
        End If
        If 权限(39) = 0 Then
            TabPage3.Parent = Nothing
        End If
        If 权限(38) = 0 Then
            TabPage2.Parent = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Makes the clicked row the current department by reloading it from the database by its id.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Turning off sorting on the name column keeps a header click from reordering the bound
        ' rows.
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        ' A click on a column header gives RowIndex -1 and is ignored.
        If e.RowIndex >= 0 Then
            ' Cells(0) is the hidden id column.
            id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            Dim ini As String = Application.StartupPath & "\config.ini"
            If Dir(ini) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "错误")
                Exit Sub
            End If
            Dim constr As String = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
            Dim cn As New SqlConnection(constr)

            Dim cmd As New SqlClient.SqlCommand("select * from systembumen where id=" & id, cn)
            Try
                '打开连接
                cn.Open()
                '创建读取对象
                Dim dataReader As SqlDataReader = cmd.ExecuteReader
                ' Read's result is not checked. If the row has gone, Item raises an exception, the
                ' Catch shows it and closes the connection, and id keeps the clicked value.
                dataReader.Read()
                id = dataReader.Item("id")
                mc = dataReader.Item("部门名称")
                TextBox1.Text = mc
                TextBox3.Text = mc

                ' Same tab rule as in Load, applied to the department just clicked.
                If mc = "系统管理" Then
                    TabPage3.Parent = Nothing
                    TabPage4.Parent = Nothing
                Else
                    If 权限(39) = 1 Then
                        TabPage3.Parent = TabControl1
                    End If
                    If 权限(40) = 1 Then
                        TabPage4.Parent = TabControl1
                    End If
                End If

                '关闭数据流
                dataReader.Close()
                '关闭连接
                cn.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
                cn.Close()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Button version of the Enter-key add. Both run the same checks, insert and reload, and the
    ''' current department becomes the table's first row again.
    ''' </summary>
    Private Sub AxCandyButton4_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton4.ClickEvent
        If 帐号类型 = 0 Then
            Exit Sub
        End If

        If Len(TextBox4.Text.Trim) = 0 Then
            MsgBox("请输入部门名称！", MsgBoxStyle.Information, "提示")
            TextBox4.Focus()
            Exit Sub
        End If

        Dim ini As String = Application.StartupPath & "\config.ini"
        If Dir(ini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "错误")
            Exit Sub
        End If
        Dim constr As String = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
        Dim cn1 As New SqlConnection(constr)

        Dim cn As SqlClient.SqlConnection
        Dim sql As String

        Dim cmd1 As New SqlClient.SqlCommand("select * from systembumen where 部门名称=@mc", cn1)
        cmd1.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
        cn1.Open()
        Dim Rs1 As SqlClient.SqlDataReader = cmd1.ExecuteReader
        While Rs1.Read
            ' For example, typing an existing name with extra spaces still finds the row here and
            ' shows the message.
            If Rs1.Item("id") > 0 Then
                MsgBox("此部门已经存在！", MsgBoxStyle.Information, "提示")
                Rs1.Close()
                cn1.Close()
                Exit Sub
            End If
        End While
        Rs1.Close()
        cn1.Close()

        constr = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
        cn = New SqlConnection(constr)

        Dim cmd As SqlClient.SqlCommand

        sql = "INSERT INTO systembumen(部门名称) VALUES(@mc)"
        cmd = New SqlClient.SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)

        cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()
        writeusercz("添加部门：" + TextBox4.Text.Trim)
        TextBox4.Text = ""

        constr = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
        cn = New SqlConnection(constr)

        Dim cmd2 As New SqlClient.SqlCommand("select * from systembumen", cn)
        Dim dadapter As New SqlClient.SqlDataAdapter("select * from systembumen", cn)
        Dim table As New DataTable
        ' The reload rebinds the grid and resets id, mc and TextBox1 to the first row, but
        ' TextBox3 is left unchanged.
        dadapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False


        cn.Open()
        Dim Rs2 As SqlClient.SqlDataReader = cmd2.ExecuteReader
        While Rs2.Read()
            id = Rs2.Item("id")
            mc = Rs2.Item("部门名称")
            TextBox1.Text = mc
            If mc = "系统管理" Then
                TabPage3.Parent = Nothing
                TabPage4.Parent = Nothing
            Else
                If 权限(39) = 1 Then
                    TabPage3.Parent = TabControl1
                End If
                If 权限(40) = 1 Then
                    TabPage4.Parent = TabControl1
                End If
            End If
            Exit While
        End While
        Rs2.Close()

        cn.Close()
    End Sub

    ''' <summary>
    ''' Renames the current department (id) to the trimmed text in TextBox2, rejecting blank or
    ''' already used names.
    ''' </summary>
    Private Sub AxCandyButton3_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton3.ClickEvent
        If 帐号类型 = 0 Then
            Exit Sub
        End If

        If Len(TextBox2.Text.Trim) = 0 Then
            MsgBox("请输入新部门名称！", MsgBoxStyle.Information, "提示")
            TextBox2.Focus()
            Exit Sub
        End If

        ' Compared untrimmed. With TextBox1 "财务" and TextBox2 "财务 " this passes, but the trimmed
        ' duplicate query below then finds "财务" and stops the rename.
        If TextBox2.Text = TextBox1.Text Then
            MsgBox("两个名称相同，无法完成操作！", MsgBoxStyle.Information, "提示")
            TextBox2.Focus()
            Exit Sub
        End If

        Dim ini As String = Application.StartupPath & "\config.ini"
        If Dir(ini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "错误")
            Exit Sub
        End If
        Dim constr As String = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
        Dim cn1 As New SqlConnection(constr)

        Dim cn As SqlClient.SqlConnection
        Dim sql As String

        Dim cmd1 As New SqlClient.SqlCommand("select * from systembumen where 部门名称=@mc", cn1)
        cmd1.Parameters.AddWithValue("@mc", TextBox2.Text.Trim)
        cn1.Open()
        Dim Rs1 As SqlClient.SqlDataReader = cmd1.ExecuteReader
        While Rs1.Read
            If Rs1.Item("id") > 0 Then
                MsgBox("此部门已经存在！", MsgBoxStyle.Information, "提示")
                Rs1.Close()
                cn1.Close()
                Exit Sub
            End If
        End While
        Rs1.Close()
        cn1.Close()

        constr = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
        cn = New SqlConnection(constr)

        Dim cmd As SqlClient.SqlCommand

        ' The row is picked by the id field, meaning the last row clicked or the first row after
        ' Load or a reload.
        sql = "update [systembumen] set 部门名称=@mc where id=" & id
        cmd = New SqlClient.SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@mc", TextBox2.Text.Trim)

        cn.Open()

        cmd.ExecuteNonQuery()
        ' Logged before TextBox1 is overwritten, so the entry holds the old name and then the new
        ' one.
        writeusercz("修改部门 " + TextBox1.Text + " 为 " + TextBox2.Text.Trim)
        ' This value lasts only until the reload below puts the first row's name into TextBox1.
        TextBox1.Text = TextBox2.Text
        TextBox2.Text = ""
        cn.Close()
        MsgBox("修改成功！", MsgBoxStyle.Information, "提示")

        constr = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
        cn = New SqlConnection(constr)

        Dim cmd2 As New SqlClient.SqlCommand("select * from systembumen", cn)
        Dim dadapter As New SqlClient.SqlDataAdapter("select * from systembumen", cn)
        Dim table As New DataTable
        dadapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False


        cn.Open()
        Dim Rs2 As SqlClient.SqlDataReader = cmd2.ExecuteReader
        While Rs2.Read()
            id = Rs2.Item("id")
            mc = Rs2.Item("部门名称")
            TextBox1.Text = mc
            ' Refresh repaints the box at once, before the tab changes that follow.
            TextBox1.Refresh()
            If mc = "系统管理" Then
                TabPage3.Parent = Nothing
                TabPage4.Parent = Nothing
            Else
                If 权限(39) = 1 Then
                    TabPage3.Parent = TabControl1
                End If
                If 权限(40) = 1 Then
                    TabPage4.Parent = TabControl1
                End If
            End If
            Exit While
        End While
        Rs2.Close()

        cn.Close()
    End Sub

    ''' <summary>
    ''' Deletes the current department without asking for confirmation, then reloads the grid.
    ''' </summary>
    Private Sub AxCandyButton7_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton7.ClickEvent
        If 帐号类型 = 0 Then
            Exit Sub
        End If
        ' Nothing is deleted when the grid shows no rows.
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim ini As String = Application.StartupPath & "\config.ini"
        If Dir(ini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "错误")
            Exit Sub
        End If
        Dim constr As String = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
        Dim cn As New SqlConnection(constr)
        '执行删除记录的sql命令
        cn.Open()
        Dim cmd As SqlClient.SqlCommand
        Dim sql As String
        ' Only the row whose key equals the id field is removed. If no row has that id, nothing is
        ' deleted but the log entry is still written.
        sql = "delete from systembumen where id=" & id
        cmd = New SqlClient.SqlCommand(sql, cn)
        cmd.ExecuteNonQuery()
        cn.Close()
        ' The log keeps only the id, because mc is not included in the message.
        writeusercz("删除部门,原记录ID为：" & id)


        constr = "server=" + GetINI("system", "ip", "", ini) + ";database=" + GetINI("system", "db", "", ini) + ";uid=" + GetINI("system", "uid", "", ini) + ";pwd=" + GetINI("system", "pwd", "", ini) + ";"
        cn = New SqlConnection(constr)

        Dim cmd2 As New SqlClient.SqlCommand("select * from systembumen", cn)
        Dim dadapter As New SqlClient.SqlDataAdapter("select * from systembumen", cn)
        Dim table As New DataTable
        dadapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False


        cn.Open()
        Dim Rs2 As SqlClient.SqlDataReader = cmd2.ExecuteReader
        ' After the delete, the first remaining row becomes the current department, so a second
        ' delete removes that row.
        While Rs2.Read()
            id = Rs2.Item("id")
            mc = Rs2.Item("部门名称")
            TextBox1.Text = mc
            TextBox1.Refresh()
            If mc = "系统管理" Then
                TabPage3.Parent = Nothing
                TabPage4.Parent = Nothing
            Else
                If 权限(39) = 1 Then
                    TabPage3.Parent = TabControl1
                End If
                If 权限(40) = 1 Then
                    TabPage4.Parent = TabControl1
                End If
            End If
            Exit While
        End While
        Rs2.Close()

        cn.Close()
    End Sub

    ''' <summary>
    ''' Resetting the size on every Resize keeps the form fixed at 471 by 322 pixels.
    ''' </summary>
    Private Sub 部门设置_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Width = 471
        Me.Height = 322

    End Sub
End Class
