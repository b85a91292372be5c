' Maintains the material categories held in the systemclmc table: adding a name (by Enter or
' AxCandyButton4), renaming and deleting the selected entry, and logging each change through
' writeusercz. Each database handler checks for config.ini beside the executable, builds a
' connection string from its ip, db, uid and pwd keys via GetINI, and opens its own short-lived
' connections. After a change the whole table is reloaded into DataGridView1, and the first row
' becomes the selection. The shared fields id and mc carry that selection from reloads and grid
' clicks into the rename and delete handlers. TabPage2, TabPage3 and TabPage4 are attached or
' detached according to 权限 entries 14, 15 and 16 and whether the grid has rows.
Imports System.Data.SqlClient
Public Class 材料分类
    ''' <summary>
    ''' Key of the category that rename and delete act on; set to the first row on each reload and
    ''' to the clicked row on a grid click.
    ''' </summary>
    Dim id As Integer
    ''' <summary>
    ''' Name of the selected category, copied into TextBox1 so the rename step can show and compare
    ''' the current name.
    ''' </summary>
    Dim mc As String

    ''' <summary>
    ''' On Enter this runs the add sequence: validate, reject an existing name, insert, log, reload
    ''' the grid, then reattach TabPage3 and TabPage4 when 权限 15 and 16 are 1, since an empty table
    ''' may have detached them at load or after a delete.
    ''' </summary>
    Private Sub 材料分类_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The text is trimmed before the check, so input of only spaces counts as empty; the
            ' same trimmed value is searched and inserted.
            If Len(TextBox4.Text.Trim) = 0 Then
                MsgBox("请输入材料分类名称！", MsgBoxStyle.Information, "提示")
                TextBox4.Focus()
                Exit Sub
            End If


            ' Every handler rebuilds this path and repeats the existence check, so a missing file
            ' stops each action before any connection is made.
            Dim configfilepath As String = Application.StartupPath() + "\config.ini"
            If Dir(configfilepath) = "" Then '检查是否存在配置文件
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            '检查是否已经存在

            Dim cn As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
            ' The name is passed as a parameter, so quotes or other characters in it cannot change
            ' the query text.
            Dim cm As New SqlClient.SqlCommand("select * from systemclmc where 材料分类名称=@mc", cn)
            cm.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
            Dim dr As SqlDataReader
            cn.Open()
            dr = cm.ExecuteReader
            ' Only the first matching row is examined: if it has an id above 0 the add stops, and
            ' Exit Do leaves after that one row. For example, with "钢材" stored under id 3, typing
            ' "钢材" finds id 3 and shows the exists message.
            Do While dr.Read
                If dr("id") > 0 Then
                    MsgBox("此材料分类已经存在！", MsgBoxStyle.Information, "提示")
                    dr.Close()
                    cn.Close()
                    Exit Sub
                End If
                Exit Do
            Loop
            dr.Close()
            cn.Close()

            Dim conns As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
            Dim cm2 As SqlCommand

            Dim sql As String


            ' Only the name column is supplied; the id value is left to the table.
            sql = "INSERT INTO systemclmc(材料分类名称) VALUES(@mc)"
            cm2 = New SqlCommand(sql, conns)
            cm2.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
            conns.Open()

            cm2.ExecuteNonQuery()
            conns.Close()

            ' The log entry and the clearing of TextBox4 come only after the insert has run
            ' without throwing.
            writeusercz("添加材料分类名：" & TextBox4.Text.Trim)
            TextBox4.Text = ""
            Dim conn1 As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
            Dim cmd As New SqlClient.SqlCommand("select * from systemclmc", conn1)
            ' Fill opens and closes the closed connection itself, so the grid loads before conn1
            ' is opened for the reader below.
            Dim adapter As New SqlClient.SqlDataAdapter("select * from systemclmc", conn1)
            Dim dt As New DataTable

            adapter.Fill(dt)
            DataGridView1.DataSource = dt
            ' The first column is hidden; the grid-click handler reads that cell as the row's id.
            DataGridView1.Columns(0).Visible = False


            Dim dr1 As SqlDataReader
            conn1.Open()
            dr1 = cmd.ExecuteReader
            ' Reads just the first row to reset id, mc and TextBox1, so after an add the selection
            ' is the first row the server returns (the query has no ORDER BY), not necessarily the
            ' new name.
            While dr1.Read
                id = dr1("id")

                mc = dr1("材料分类名称")
                TextBox1.Text = mc

                Exit While
            End While

            dr1.Close()
            conn1.Close()
            If 权限(15) = 1 Then
                TabPage3.Parent = TabControl1
            End If
            If 权限(16) = 1 Then
                TabPage4.Parent = TabControl1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fills the grid, selects the first row as the other handlers do after a reload, then detaches
    ''' tab pages: the table's emptiness and each permission can only remove pages here, never add
    ''' them.
    ''' </summary>
    Private Sub 材料分类_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim configfilepath As String = Application.StartupPath() + "\config.ini"
        If Dir(configfilepath) = "" Then '检查是否存在配置文件
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If

        Dim conn1 As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cmd As New SqlClient.SqlCommand("select * from systemclmc", conn1)
        Dim adapter As New SqlClient.SqlDataAdapter("select * from systemclmc", conn1)
        Dim dt As New DataTable

        adapter.Fill(dt)
        DataGridView1.DataSource = dt
        DataGridView1.Columns(0).Visible = False


        Dim dr1 As SqlDataReader
        conn1.Open()
        dr1 = cmd.ExecuteReader
        While dr1.Read
            id = dr1("id")

            mc = dr1("材料分类名称")
            TextBox1.Text = mc

            Exit While
        End While

        dr1.Close()
        conn1.Close()
        ' With no rows there is nothing to select, so TabPage3 and TabPage4 are removed regardless
        ' of permissions.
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
        ' 权限(14) controls only TabPage2, and only at load; no other handler reattaches it.
        If 权限(14) = 0 Then
            TabPage2.Parent = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Turning off sorting on column 1 at each click keeps its header from re-sorting the grid.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

        ' Header clicks give a RowIndex of -1 and are ignored.
        If e.RowIndex >= 0 Then
            ' The row is read again by the id in the hidden cell to load its current name.
            id = DataGridView1.Rows(e.RowIndex).Cells(0).Value

            ' id is already set from the hidden cell at this point, so if the file is missing or
            ' the lookup fails, id still holds the clicked row's key while TextBox1 keeps the
            ' previous name.
            Dim configfilepath As String = Application.StartupPath() + "\config.ini"
            If Dir(configfilepath) = "" Then '检查是否存在配置文件
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            Dim conn1 As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
            Dim cmd As New SqlClient.SqlCommand("select * from systemclmc where id=" & id, conn1)
            Dim dr1 As SqlDataReader

            ' If no row with that id exists, Read returns False and reading a field throws; the
            ' Catch shows the message and closes the connection.
            Try
                conn1.Open()
                dr1 = cmd.ExecuteReader
                dr1.Read()
                id = dr1("id")
                mc = dr1("材料分类名称")

                TextBox1.Text = mc

                dr1.Close()
                conn1.Close()

            Catch ex As Exception
                MsgBox(ex.Message)
                conn1.Close()
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Adds a category from TextBox4 the same way as the Enter key, except that the tab pages are
    ''' reattached before the grid is reloaded.
    ''' </summary>
    Private Sub AxCandyButton4_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton4.ClickEvent
        If Len(TextBox4.Text.Trim) = 0 Then
            MsgBox("请输入材料分类名称！", MsgBoxStyle.Information, "提示")
            TextBox4.Focus()
            Exit Sub
        End If


        Dim configfilepath As String = Application.StartupPath() + "\config.ini"
        If Dir(configfilepath) = "" Then '检查是否存在配置文件
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        '检查是否已经存在

        Dim cn As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cm As New SqlClient.SqlCommand("select * from systemclmc where 材料分类名称=@mc", cn)
        cm.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
        Dim dr As SqlDataReader
        cn.Open()
        dr = cm.ExecuteReader
        ' Any matching row at all stops the add here, whatever its id.
        Do While dr.Read

            MsgBox("此材料分类名称已经存在！", MsgBoxStyle.Information, "提示")
            dr.Close()
            cn.Close()
            Exit Sub

        Loop
        dr.Close()
        cn.Close()

        ' Repeats the lookup with the id above 0 test used by the Enter path.
        Dim cn1 As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cm1 As New SqlClient.SqlCommand("select * from systemclmc where 材料分类名称=@mc", cn1)
        cm1.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
        Dim dr1 As SqlDataReader
        cn1.Open()
        dr1 = cm1.ExecuteReader
        Do While dr1.Read
            If dr1("id") > 0 Then
                MsgBox("此材料分类已经存在！", MsgBoxStyle.Information, "提示")
                dr1.Close()
                cn1.Close()
                Exit Sub
            End If
            Exit Do
        Loop
        dr1.Close()
        cn1.Close()

        Dim conns As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cm2 As SqlCommand

        Dim sql As String


        sql = "INSERT INTO systemclmc(材料分类名称) VALUES(@mc)"
        cm2 = New SqlCommand(sql, conns)
        cm2.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
        conns.Open()

        cm2.ExecuteNonQuery()
        conns.Close()


        writeusercz("添加材料分类名：" & TextBox4.Text.Trim)
        TextBox4.Text = ""
        ' After a successful insert the table has at least one row, so pages the permissions allow
        ' are attached again.
        If 权限(15) = 1 Then
            TabPage3.Parent = TabControl1
        End If
        If 权限(16) = 1 Then
            TabPage4.Parent = TabControl1
        End If
        Dim conn11 As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cmd As New SqlClient.SqlCommand("select * from systemclmc", conn11)
        Dim adapter As New SqlClient.SqlDataAdapter("select * from systemclmc", conn11)
        Dim dt As New DataTable

        adapter.Fill(dt)
        DataGridView1.DataSource = dt
        DataGridView1.Columns(0).Visible = False

        Dim dr11 As SqlDataReader
        conn11.Open()
        dr11 = cmd.ExecuteReader
        While dr11.Read
            id = dr11("id")

            mc = dr11("材料分类名称")
            TextBox1.Text = mc

            Exit While
        End While

        dr11.Close()
        conn11.Close()
    End Sub

    ''' <summary>
    ''' Renames the category held in id to the text of TextBox2, after checking that the text is not
    ''' empty, differs from the current name and is not already stored.
    ''' </summary>
    Private Sub AxCandyButton3_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton3.ClickEvent
        If Len(TextBox2.Text.Trim) = 0 Then
            MsgBox("请输入新材料分类名称！", MsgBoxStyle.Information, "提示")
            TextBox2.Focus()
            Exit Sub
        End If
        ' This compares the untrimmed texts, so "A " against a current "A" passes here; the lookup
        ' below then searches for the trimmed "A", finds the existing row and stops the rename.
        If TextBox2.Text = TextBox1.Text Then
            MsgBox("两个名称相同，无法完成操作！", MsgBoxStyle.Information, "提示")
            TextBox2.Focus()
            Exit Sub
        End If

        Dim configfilepath As String = Application.StartupPath() + "\config.ini"
        If Dir(configfilepath) = "" Then '检查是否存在配置文件
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        '检查是否已经存在

        Dim cn As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cm As New SqlClient.SqlCommand("select * from systemclmc where 材料分类名称=@mc", cn)
        cm.Parameters.AddWithValue("@mc", TextBox2.Text.Trim)
        Dim dr As SqlDataReader
        cn.Open()
        dr = cm.ExecuteReader

        Do While dr.Read


            ' An existing row with the new name and an id above 0 blocks the rename, which keeps
            ' names from repeating through this path.
            If dr("id") > 0 Then
                MsgBox("此材料分类已经存在！", MsgBoxStyle.Information, "提示")
                dr.Close()
                cn.Close()
                Exit Sub
            End If
            Exit Do
        Loop

        dr.Close()
        cn.Close()

        Dim conns As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cm2 As SqlCommand

        Dim sql As String

        ' The row is chosen by the shared id, so the entry renamed is whichever row the last
        ' reload or grid click selected.
        sql = "update [systemclmc] set 材料分类名称=@mc where id=" & id

        cm2 = New SqlCommand(sql, conns)
        cm2.Parameters.AddWithValue("@mc", TextBox2.Text.Trim)
        conns.Open()
        cm2.ExecuteNonQuery()

        ' The log line is built before TextBox1 is overwritten, so it records the old name
        ' followed by the new one.
        writeusercz("修改原材料分类名为：" & TextBox1.Text.Trim & "新名称>>>" & TextBox2.Text.Trim)
        TextBox1.Text = TextBox2.Text
        TextBox2.Text = ""
        conns.Close()
        MsgBox("修改成功！", MsgBoxStyle.Information, "提示")

        Dim conn1 As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cmd As New SqlClient.SqlCommand("select * from systemclmc", conn1)
        Dim adapter As New SqlClient.SqlDataAdapter("select * from systemclmc", conn1)
        Dim dt As New DataTable

        adapter.Fill(dt)
        DataGridView1.DataSource = dt
        DataGridView1.Columns(0).Visible = False


        Dim dr1 As SqlDataReader
        conn1.Open()
        dr1 = cmd.ExecuteReader
        ' The reload resets the selection to the first row, so the name written into TextBox1 just
        ' above is replaced unless the renamed row is first.
        While dr1.Read
            id = dr1("id")

            mc = dr1("材料分类名称")
            TextBox1.Text = mc
            TextBox1.Refresh()
            Exit While
        End While

        dr1.Close()
        conn1.Close()
    End Sub

    ''' <summary>
    ''' Deletes the row held in id with no confirmation or check on the number of rows affected,
    ''' then reloads the grid and resets the selection.
    ''' </summary>
    Private Sub AxCandyButton7_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton7.ClickEvent
        Dim configfilepath As String = Application.StartupPath() + "\config.ini"
        If Dir(configfilepath) = "" Then '检查是否存在配置文件
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If

        Dim sql As String
        Dim conns1 As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cm2 As SqlCommand
        conns1.Open()


        sql = "delete from systemclmc where id=" & id
        ' The log entry is written before the delete runs, and it records only the id.
        writeusercz("删除材料分类记录原ID为" & id)
        cm2 = New SqlCommand(sql, conns1)
        cm2.ExecuteNonQuery()


        conns1.Close()

        Dim conn2 As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", configfilepath) & ";database=" & GetINI("system", "db", "", configfilepath) & ";uid=" & GetINI("system", "uid", "", configfilepath) & ";pwd=" & GetINI("system", "pwd", "", configfilepath) & ";")
        Dim cmd1 As New SqlClient.SqlCommand("select * from systemclmc", conn2)
        Dim adapter As New SqlClient.SqlDataAdapter("select * from systemclmc", conn2)
        Dim dt As New DataTable

        adapter.Fill(dt)
        DataGridView1.DataSource = dt
        DataGridView1.Columns(0).Visible = False


        Dim dr1 As SqlDataReader
        conn2.Open()
        dr1 = cmd1.ExecuteReader
        ' If the delete emptied the table the loop does not run, so id and TextBox1 keep the
        ' deleted row's values.
        While dr1.Read
            id = dr1("id")

            mc = dr1("材料分类名称")
            TextBox1.Text = mc
            TextBox1.Refresh()
            Exit While
        End While

        dr1.Close()
        conn2.Close()
        ' Once the last row is gone, both pages are removed until an add attaches them again.
        If DataGridView1.Rows.Count = 0 Then
            TabPage4.Parent = Nothing
            TabPage3.Parent = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Any resize is answered by setting the size back to 467 by 321, so the form keeps that size.
    ''' </summary>
    Private Sub 材料分类_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.Width = 467
        Me.Height = 321
    End Sub

End Class
