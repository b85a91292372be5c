' Keeps the systemys table in sync with this form: it lists every row in DataGridView1, shows one
' row's 颜色名称 and mc in TextBox5 and TextBox1, and lets the user insert, update and delete rows.
' Every handler first checks that config.ini exists in the startup folder, then builds a fresh
' SqlConnection from its ip, db, uid and pwd keys via GetINI. The id field holds the key of the
' row on display; update and delete act on it, and CellClick, Load and each reload after a change
' overwrite it. After every change the grid is refilled and the display jumps back to the first
' row returned. TabPage2 to TabPage4 are shown or removed according to 权限 entries 14, 15 and 16
' and to whether the grid has rows.
Imports System.Data.SqlClient

Public Class 颜色

    ''' <summary>
    ''' Key of the row currently shown; it stays 0 until a row is read, and AxCandyButton3 and
    ''' AxCandyButton7 use it in their WHERE clauses.
    ''' </summary>
    Dim id As Integer
    ''' <summary>
    ''' 颜色名称 of the row on display, which is also copied into TextBox5.
    ''' </summary>
    Dim mc As String

    ''' <summary>
    ''' Pressing Enter inserts a row much as AxCandyButton4 does, with a few differences. A match
    ''' aborts only if its id is above 0. The log uses TextBox4 instead of TextBox3. Only TextBox4
    ''' is cleared, so TextBox3 keeps its value for the next entry.
    ''' </summary>
    Private Sub 颜色_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Len(TextBox3.Text.Trim) = 0 Then
                MsgBox("请输入新颜色编号！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
                TextBox3.Focus()
                Exit Sub
            End If
            If Len(TextBox4.Text.Trim) = 0 Then
                MsgBox("请输入新颜色名称！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
                TextBox4.Focus()
                Exit Sub
            End If
            ' Dir returns an empty string when the file is absent, so a missing config.ini stops
            ' the handler before any database work.
            Dim configpath As String = Application.StartupPath & "\config.ini"
            If Dir(configpath) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
            ' The duplicate lookup compares the 颜色名称 column with the TextBox3 entry, which is the
            ' same value the insert below writes into that column.
            Dim cmd0 As New SqlCommand("select * from systemys where 颜色名称=@ysmc", conn)
            cmd0.Parameters.AddWithValue("@ysmc", TextBox3.Text.Trim)
            conn.Open()
            Dim reader0 As SqlDataReader = cmd0.ExecuteReader
            ' Only the first matching row is examined: either it aborts the insert, or Exit While
            ' leaves the loop after one pass.
            While reader0.Read
                If reader0("id") > 0 Then
                    MsgBox("此颜色已经存在！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
                    reader0.Close()
                    conn.Close()
                    Exit Sub
                End If
                Exit While
            End While
            reader0.Close()
            conn.Close()
            ' The check connection is already closed, so the insert runs on a second connection
            ' built from the same ini keys.
            Dim conn1 As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
            Dim sql As String = "INSERT INTO systemys(颜色名称,mc) VALUES(@ysmc,@mc)"
            Dim cmd As New SqlCommand(sql, conn1)
            cmd.Parameters.AddWithValue("@ysmc", TextBox3.Text.Trim)
            cmd.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
            conn1.Open()
            cmd.ExecuteNonQuery()
            conn1.Close()
            writeusercz("添加颜色名：" & TextBox4.Text.Trim)
            TextBox4.Text = ""
            ' Reloads the grid so the new row appears. Fill opens and closes conn2 on its own
            ' because it is still closed here, and conn2 is opened explicitly only for the reader
            ' below.
            Dim conn2 As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
            Dim cmd2 As New SqlCommand("select * from systemys", conn2)
            Dim adapter As New SqlDataAdapter("select * from systemys", conn2)
            Dim table As New DataTable
            adapter.Fill(table)
            DataGridView1.DataSource = table
            ' Column 0 is hidden; CellClick reads Cells(0) as the id, so the first column returned
            ' by select * must be id.
            DataGridView1.Columns(0).Visible = False
            conn2.Open()
            Dim READER2 As SqlDataReader = cmd2.ExecuteReader

            ' Only the first row is read, so id, TextBox5 and TextBox1 now describe the first row
            ' in table order, not the row just inserted. On an empty table the loop body never
            ' runs and the old values remain.
            While READER2.Read
                id = READER2("id")
                mc = READER2("颜色名称")
                TextBox5.Text = mc
                TextBox1.Text = READER2("mc")
                Exit While
            End While
            READER2.Close()
            conn2.Close()
            ' Load removes TabPage3 and TabPage4 when the table is empty. Now that a row exists,
            ' they are reattached to TabControl1, but only where 权限 allows.
            If 权限(15) = 1 Then
                TabPage3.Parent = TabControl1
            End If
            If 权限(16) = 1 Then
                TabPage4.Parent = TabControl1
            End If
        End If
    End Sub

    Private Sub 颜色_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim cmd As New SqlCommand("select * from systemys", conn)
        Dim adapter As New SqlDataAdapter("select * from systemys", conn)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        conn.Open()
        Dim READER As SqlDataReader = cmd.ExecuteReader

        ' With no rows, id keeps its default 0 and both text boxes stay as they are.
        While READER.Read
            id = READER("id")
            mc = READER("颜色名称")
            TextBox5.Text = mc
            TextBox1.Text = READER("mc")
            Exit While
        End While
        READER.Close()
        conn.Close()
        ' Headers are set by position, so column 1 must be the 颜色名称 column and column 2 the mc
        ' column, matching the insert's column pair.
        DataGridView1.Columns.Item(1).HeaderText = "颜色编号"
        DataGridView1.Columns.Item(2).HeaderText = "颜色名称"
        ' The page removals that follow are independent. For example, with rows present, 权限(16)=0
        ' and 权限(15)=1, only TabPage4 is removed. An empty table removes both TabPage3 and
        ' TabPage4 whatever 权限 holds.
        If DataGridView1.Rows.Count = 0 Then
            TabPage4.Parent = Nothing
            TabPage3.Parent = Nothing
        End If
        If 权限(16) = 0 Then
            TabPage4.Parent = Nothing
        End If
        If 权限(15) = 0 Then
            TabPage3.Parent = Nothing
        End If
        If 权限(14) = 0 Then
            TabPage2.Parent = Nothing
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        ' Column 1 is made non-sortable again on every click, not just once.
        Me.DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        ' Header clicks give RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then
            id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            Dim configpath As String = Application.StartupPath & "\config.ini"
            If Dir(configpath) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
            ' The clicked row is re-read from the database by its id, so the text boxes show
            ' stored values rather than the grid's cached ones.
            Dim cmd As New SqlCommand("select * from systemys where id=" & id, conn)
            Try
                conn.Open()
                Dim reader As SqlDataReader = cmd.ExecuteReader
                ' The result of Read is not tested. If the row no longer exists, the reader("id")
                ' lookup throws, and the Catch shows the exception text instead.
                reader.Read()
                id = reader("id")
                mc = reader("颜色名称")
                TextBox5.Text = mc
                TextBox1.Text = reader("mc")
                reader.Close()
                conn.Close()

            Catch ex As Exception
                '提示错误信息
                MsgBox(ex.Message)
                conn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Inserts the TextBox3 and TextBox4 values as a new row, after refusing any 颜色名称 that already
    ''' exists.
    ''' </summary>
    Private Sub AxCandyButton4_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton4.ClickEvent
        If Len(TextBox3.Text.Trim) = 0 Then
            MsgBox("请输入颜色编号！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            TextBox3.Focus()
            Exit Sub
        End If
        If Len(TextBox4.Text.Trim) = 0 Then
            MsgBox("请输入颜色名称！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            TextBox4.Focus()
            Exit Sub
        End If
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")

        Dim cmd0 As New SqlCommand("select * from systemys where 颜色名称=@ysmc", conn)
        cmd0.Parameters.AddWithValue("@ysmc", TextBox3.Text.Trim)
        conn.Open()
        Dim reader0 As SqlDataReader = cmd0.ExecuteReader
        ' Any returned row counts as a duplicate: the loop body always exits on its first pass,
        ' and its id is never checked.
        While reader0.Read
            MsgBox("此颜色编号已经存在！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            reader0.Close()
            conn.Close()
            Exit Sub
        End While
        reader0.Close()
        conn.Close()
        Dim conn1 As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")

        Dim sql As String = "INSERT INTO systemys(颜色名称,mc) VALUES(@ysmc,@mc)"
        Dim cmd As New SqlCommand(sql, conn1)
        cmd.Parameters.AddWithValue("@ysmc", TextBox3.Text.Trim)
        cmd.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
        conn1.Open()
        cmd.ExecuteNonQuery()
        conn1.Close()
        writeusercz("添加颜色编号：" & TextBox3.Text.Trim)
        TextBox3.Text = ""
        TextBox4.Text = ""
        ' The tab pages are reattached before the reload, since at least one row now exists.
        If 权限(15) = 1 Then
            TabPage3.Parent = TabControl1
        End If
        If 权限(16) = 1 Then
            TabPage4.Parent = TabControl1
        End If
        Dim conn2 As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim cmd2 As New SqlCommand("select * from systemys", conn2)
        Dim adapter As New SqlDataAdapter("select * from systemys", conn2)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        conn2.Open()
        Dim READER2 As SqlDataReader = cmd2.ExecuteReader

        While READER2.Read
            id = READER2("id")
            mc = READER2("颜色名称")
            TextBox5.Text = mc
            TextBox1.Text = READER2("mc")
            Exit While
        End While
        READER2.Close()
        conn2.Close()
    End Sub

    ''' <summary>
    ''' Updates the row whose key is in id, taking mc from TextBox2 and 颜色名称 from TextBox6, so a row
    ''' must have been loaded or clicked first.
    ''' </summary>
    Private Sub AxCandyButton3_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton3.ClickEvent
        If Len(TextBox6.Text.Trim) = 0 Then
            MsgBox("请输入新颜色编号！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            TextBox6.Focus()
            Exit Sub
        End If
        If Len(TextBox2.Text.Trim) = 0 Then
            MsgBox("请输入新颜色名称！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            TextBox2.Focus()
            Exit Sub
        End If
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")

        Dim sql As String = "update [systemys] set mc=@mc,颜色名称=@ysmc where id=" & id
        Dim cmd As New SqlCommand(sql, conn)
        cmd.Parameters.AddWithValue("@mc", TextBox2.Text.Trim)
        cmd.Parameters.AddWithValue("@ysmc", TextBox6.Text.Trim)
        conn.Open()
        cmd.ExecuteNonQuery()
        ' TextBox5 still holds the old 颜色名称 at this point, so the log entry pairs the old value
        ' with the new one from TextBox6.
        writeusercz("修改原颜色编号为：" & TextBox5.Text.Trim & "新名称>>>" & TextBox6.Text.Trim)
        ' TextBox1 briefly shows the new mc. The reload below then replaces it with the first
        ' row's value whenever the table has rows.
        TextBox1.Text = TextBox2.Text
        TextBox2.Text = ""
        TextBox6.Text = ""
        conn.Close()
        MsgBox("修改成功！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        Dim conn2 As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim cmd2 As New SqlCommand("select * from systemys", conn2)
        Dim adapter As New SqlDataAdapter("select * from systemys", conn2)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        conn2.Open()
        Dim READER2 As SqlDataReader = cmd2.ExecuteReader

        ' Refresh forces TextBox1 to repaint at once, because the MsgBox above has already run on
        ' the UI thread.
        While READER2.Read
            id = READER2("id")
            mc = READER2("颜色名称")
            TextBox5.Text = mc
            TextBox1.Text = READER2("mc")
            TextBox1.Refresh()
            Exit While
        End While
        READER2.Close()
        conn2.Close()
    End Sub

    ''' <summary>
    ''' Deletes the row whose key is in id, with no confirmation and no input checks.
    ''' </summary>
    Private Sub AxCandyButton7_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton7.ClickEvent
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        conn.Open()
        Dim sql As String = "delete from systemys where id=" & id
        ' The log entry is written before the delete runs, so it is recorded even if
        ' ExecuteNonQuery then throws.
        writeusercz("删除颜色记录原ID为" & id)
        Dim cmd As New SqlCommand(sql, conn)
        cmd.ExecuteNonQuery()
        conn.Close()
        Dim conn2 As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim cmd2 As New SqlCommand("select * from systemys", conn2)
        Dim adapter As New SqlDataAdapter("select * from systemys", conn2)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        conn2.Open()
        Dim READER2 As SqlDataReader = cmd2.ExecuteReader

        ' After the last row is deleted, the loop does not run: id still holds the deleted key and
        ' the text boxes keep the deleted row's values.
        While READER2.Read
            id = READER2("id")
            mc = READER2("颜色名称")
            TextBox5.Text = mc
            TextBox1.Text = READER2("mc")
            TextBox1.Refresh()
            Exit While
        End While
        READER2.Close()
        conn2.Close()
        ' As in Load, an empty table removes TabPage3 and TabPage4. Only AxCandyButton4 and the
        ' Enter handler reattach them.
        If DataGridView1.Rows.Count = 0 Then
            TabPage4.Parent = Nothing
            TabPage3.Parent = Nothing
        End If
    End Sub
End Class
