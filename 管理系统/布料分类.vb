' The form maintains the rows of the systemblmc table. It lists them in DataGridView1 and adds a
' name from TextBox4, either on the Enter key or through AxCandyButton4. It renames the selected
' row from TextBox2 through AxCandyButton3 and deletes it through AxCandyButton7. The fields id
' and mc hold the row that rename and delete act on; a grid click sets them, and so does every
' reload, which points them at the first row the select returns. Each handler rebuilds its
' connection string from the system section of config.ini in the startup folder and stops with a
' message if that file is absent.
Imports System.Data.SqlClient
Public Class 布料分类
    ''' <summary>
    ''' Key of the row that rename and delete target. CellClick sets it, and each reload resets it
    ''' to the first row's id.
    ''' </summary>
    Dim id As Integer
    ''' <summary>
    ''' Name of the row held in id. It is copied into TextBox1 so the rename handler can compare
    ''' against it and log it.
    ''' </summary>
    Dim mc As String
    ''' <summary>
    ''' Pressing Enter anywhere the form receives KeyDown runs the same add sequence as
    ''' AxCandyButton4, but with a single duplicate check.
    ''' </summary>
    Private Sub 布料分类_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim ini As String
            Dim da As SqlDataAdapter
            Dim myDT As DataTable
            Dim mycmd, mycmd1, mycmd2 As SqlCommand
            ' Trim makes a name of only spaces count as empty, so "   " is rejected here instead
            ' of being inserted.
            If Len(TextBox4.Text.Trim) = 0 Then
                MsgBox("请输入布料分类名称！", vbInformation + vbOKOnly, "提示")
                TextBox4.Focus()
                Exit Sub
            End If
            ini = Application.StartupPath & "\config.ini"
            ' Dir returns an empty string when the path does not exist, so a missing config.ini
            ' stops the handler before any connection is built.
            If Dir(ini) = "" Then
                MsgBox("没有找到配置文件！", vbCritical + vbOKOnly, "错误")
                Exit Sub
            End If
            Dim myCon As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
            mycmd1 = New SqlCommand("select * from systemblmc where 布料分类名称=@mc", myCon)
            mycmd1.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
            myCon.Open()
            Dim dr As SqlDataReader = mycmd1.ExecuteReader
            While dr.Read
                ' A matching row with a positive id aborts the add. Exit While means only the
                ' first returned row is inspected.
                If dr("id") > 0 Then
                    MsgBox("此布料分类已经存在！", vbOKOnly + vbInformation, "提示")
                    dr.Close()
                    myCon.Close()
                    Exit Sub
                End If
                Exit While
            End While
            dr.Close()
            myCon.Close()

            Dim myCon1 As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
            Dim mysql As String = "INSERT INTO systemblmc(布料分类名称) VALUES(@mc)"
            mycmd = New SqlCommand(mysql, myCon1)
            mycmd.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
            myCon1.Open()
            mycmd.ExecuteNonQuery()
            myCon1.Close()
            ' The log entry is written only after ExecuteNonQuery returns, so a failed insert
            ' leaves no log line.
            writeusercz("添加布料分类名：" & TextBox4.Text.Trim)
            TextBox4.Text = ""
            Dim myCon2 As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
            mycmd2 = New SqlCommand("select * from systemblmc", myCon2)
            ' Fill opens and closes myCon2 on its own when the connection is closed. The explicit
            ' Open below is needed only for the reader on mycmd2.
            da = New SqlDataAdapter("select * from systemblmc", myCon2)
            myDT = New DataTable
            da.Fill(myDT)
            DataGridView1.DataSource = myDT
            ' Column 0 is hidden rather than dropped because CellClick reads the row key from
            ' Cells(0).
            DataGridView1.Columns(0).Visible = False
            myCon2.Open()
            Dim dr2 As SqlDataReader = mycmd2.ExecuteReader
            ' The selection resets to the first row returned, not to the row just inserted.
            ' TextBox1 therefore shows whichever name the unordered select yields first.
            While dr2.Read
                id = dr2("id")
                mc = dr2("布料分类名称")
                TextBox1.Text = mc
                Exit While
            End While
            dr2.Close()
            myCon2.Close()

            ' After a successful add the grid has at least one row, so the tabs removed for an
            ' empty table are reattached when the matching 权限 entry allows them.
            If 权限(15) = 1 Then
                TabPage3.Parent = TabControl1
            End If

            If 权限(16) = 1 Then
                TabPage4.Parent = TabControl1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the grid on open, selects the first row, and removes the tabs that either the data or
    ''' 权限 does not permit.
    ''' </summary>
    Private Sub 布料分类_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ini As String
        Dim da As SqlDataAdapter
        Dim myDT As DataTable
        Dim mycmd As SqlCommand
        ini = Application.StartupPath & "\config.ini"
        If Dir(ini) = "" Then
            MsgBox("没有找到配置文件！", vbCritical + vbOKOnly, "错误")
            Exit Sub
        End If
        Dim myCon As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")

        mycmd = New SqlCommand("select * from systemblmc", myCon)
        da = New SqlDataAdapter("select * from systemblmc", myCon)
        myDT = New DataTable
        da.Fill(myDT)
        DataGridView1.DataSource = myDT
        DataGridView1.Columns(0).Visible = False
        myCon.Open()
        Dim dr As SqlDataReader = mycmd.ExecuteReader
        While dr.Read
            id = dr("id")
            mc = dr("布料分类名称")
            TextBox1.Text = mc
            Exit While
        End While
        dr.Close()
        myCon.Close()

        ' With no rows there is nothing to rename or delete, so TabPage3 and TabPage4 are detached
        ' from the tab control.
        If DataGridView1.Rows.Count = 0 Then
            TabPage4.Parent = Nothing
            TabPage3.Parent = Nothing
        End If


        ' These 权限 checks run after the empty-table check, so a page stays detached if either
        ' condition removes it.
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

    ''' <summary>
    ''' Selecting a row re-reads it from the database by key, which updates id, mc and TextBox1 for
    ''' the rename and delete handlers.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Sorting on column 1 is switched off on every click.
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        ' Header clicks arrive with RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then
            ' Cells(0) is the hidden id column set up by each reload.
            id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            Dim ini As String
            ini = Application.StartupPath & "\config.ini"
            If Dir(ini) = "" Then
                MsgBox("没有找到配置文件！", vbCritical + vbOKOnly, "错误")
                Exit Sub
            End If
            Dim myCon As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
            Dim dr As SqlDataReader
            Dim mycmd As SqlCommand
            ' The key is concatenated into the SQL text as a number taken from the grid cell.
            mycmd = New SqlCommand("select * from systemblmc where id=" & id, myCon)
            Try
                myCon.Open()
                dr = mycmd.ExecuteReader
                ' Read is not checked. If the row is gone, the dr("id") access throws, and the
                ' Catch shows the message and closes the connection.
                dr.Read()
                id = dr("id")
                mc = dr("布料分类名称")
                TextBox1.Text = mc
                dr.Close()
                myCon.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
                myCon.Close()
            End Try
            ' The tab control is made visible once a row has been chosen.
            TabControl1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Adds a new name in the same way as the Enter key. It reattaches the tabs before reloading
    ''' the grid rather than after.
    ''' </summary>
    Private Sub AxCandyButton4_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton4.ClickEvent
        Dim ini As String
        Dim da As SqlDataAdapter
        Dim myDT As DataTable
        Dim mycmd, mycmd0, mycmd1, mycmd2 As SqlCommand
        If Len(TextBox4.Text.Trim) = 0 Then
            MsgBox("请输入布料分类名称！", vbInformation + vbOKOnly, "提示")
            TextBox4.Focus()
            Exit Sub
        End If
        ini = Application.StartupPath & "\config.ini"
        If Dir(ini) = "" Then
            MsgBox("没有找到配置文件！", vbCritical + vbOKOnly, "错误")
            Exit Sub
        End If
        Dim myCon As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")

        mycmd1 = New SqlCommand("select * from systemblmc where 布料分类名称=@mc", myCon)
        mycmd1.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
        myCon.Open()
        Dim dr1 As SqlDataReader = mycmd1.ExecuteReader
        ' Here any returned row aborts without looking at id. The later check therefore runs only
        ' when no row matched.
        While dr1.Read
            MsgBox("此布料名称已经存在！", vbOKOnly + vbInformation, "提示")
            dr1.Close()
            myCon.Close()
            Exit Sub
        End While

        dr1.Close()
        myCon.Close()


        Dim myCon0 As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")

        mycmd0 = New SqlCommand("select * from systemblmc where 布料分类名称=@mc", myCon0)
        mycmd0.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
        myCon0.Open()
        Dim dr0 As SqlDataReader = mycmd0.ExecuteReader
        While dr0.Read
            If dr0("id") > 0 Then
                MsgBox("此布料分类已经存在！", vbOKOnly + vbInformation, "提示")
                dr0.Close()
                myCon0.Close()
                Exit Sub
            End If
            Exit While
        End While
        dr0.Close()
        myCon0.Close()

        Dim myCon1 As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
        Dim mysql As String = "INSERT INTO systemblmc(布料分类名称) VALUES(@mc)"
        mycmd = New SqlCommand(mysql, myCon1)
        mycmd.Parameters.AddWithValue("@mc", TextBox4.Text.Trim)
        myCon1.Open()
        mycmd.ExecuteNonQuery()
        myCon1.Close()
        writeusercz("添加布料分类名：" & TextBox4.Text.Trim)
        TextBox4.Text = ""
        ' The tabs are reattached from 权限 before the reload, since the table now holds at least
        ' the new row.
        If 权限(15) = 1 Then
            TabPage3.Parent = TabControl1
        End If

        If 权限(16) = 1 Then
            TabPage4.Parent = TabControl1
        End If

        Dim myCon2 As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
        mycmd2 = New SqlCommand("select * from systemblmc", myCon2)
        da = New SqlDataAdapter("select * from systemblmc", myCon2)
        myDT = New DataTable
        da.Fill(myDT)
        DataGridView1.DataSource = myDT
        DataGridView1.Columns(0).Visible = False
        myCon2.Open()
        Dim dr2 As SqlDataReader = mycmd2.ExecuteReader
        While dr2.Read
            id = dr2("id")
            mc = dr2("布料分类名称")
            TextBox1.Text = mc
            Exit While
        End While
        dr2.Close()
        myCon2.Close()
    End Sub

    ''' <summary>
    ''' Renames the row held in id to the trimmed text of TextBox2, after checking that the new name
    ''' differs and is not already taken.
    ''' </summary>
    Private Sub AxCandyButton3_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton3.ClickEvent
        Dim ini As String
        Dim da As SqlDataAdapter
        Dim myDT As DataTable
        Dim mycmd, mycmd1, mycmd2 As SqlCommand
        If Len(TextBox2.Text.Trim) = 0 Then
            MsgBox("请输入新布料分类名称！", vbInformation + vbOKOnly, "提示")
            TextBox2.Focus()
            Exit Sub
        End If

        ' The comparison uses the untrimmed text. For example, "A " against "A" passes here, but
        ' the trimmed "A" is then found by the existence check below and rejected as already
        ' present.
        If TextBox2.Text = TextBox1.Text Then
            MsgBox("两个名称相同，无法完成操作！", vbInformation + vbOKOnly, "提示")
            TextBox2.Focus()
            Exit Sub
        End If

        ini = Application.StartupPath & "\config.ini"
        If Dir(ini) = "" Then
            MsgBox("没有找到配置文件！", vbCritical + vbOKOnly, "错误")
            Exit Sub
        End If
        Dim myCon1 As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")

        ' The lookup uses the trimmed new name, matching the value that the update will store.
        mycmd1 = New SqlCommand("select * from systemblmc where 布料分类名称=@mc", myCon1)
        mycmd1.Parameters.AddWithValue("@mc", TextBox2.Text.Trim)
        myCon1.Open()
        Dim dr1 As SqlDataReader = mycmd1.ExecuteReader
        While dr1.Read
            If dr1("id") > 0 Then
                MsgBox("此布料分类已经存在！", vbOKOnly + vbInformation, "提示")
                dr1.Close()
                myCon1.Close()
                Exit Sub
            End If
            Exit While
        End While
        dr1.Close()
        myCon1.Close()

        Dim myCon As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
        ' id comes from the last grid click or reload. If neither has set it since the form
        ' opened, it is still 0.
        Dim mysql As String = "update [systemblmc] set 布料分类名称=@mc where id=" & id
        mycmd = New SqlCommand(mysql, myCon)
        mycmd.Parameters.AddWithValue("@mc", TextBox2.Text.Trim)
        myCon.Open()
        mycmd.ExecuteNonQuery()
        ' The log is written before TextBox1 is overwritten, so it records the old name followed
        ' by the new one.
        writeusercz("修改原布料分类名为：" & TextBox1.Text.Trim & "新名称>>>" & TextBox2.Text.Trim)
        ' TextBox1 briefly shows the new name, but the reload below replaces it with the first
        ' row's name.
        TextBox1.Text = TextBox2.Text
        TextBox2.Text = ""
        myCon.Close()
        MsgBox("修改成功！", vbOKOnly + vbInformation, "提示")

        Dim myCon2 As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
        mycmd2 = New SqlCommand("select * from systemblmc", myCon2)
        da = New SqlDataAdapter("select * from systemblmc", myCon2)
        myDT = New DataTable
        da.Fill(myDT)
        DataGridView1.DataSource = myDT
        DataGridView1.Columns(0).Visible = False
        myCon2.Open()
        Dim dr2 As SqlDataReader = mycmd2.ExecuteReader
        ' After the rename, id and TextBox1 move to the first row returned, not to the row that
        ' was just renamed.
        While dr2.Read
            id = dr2("id")
            mc = dr2("布料分类名称")
            TextBox1.Text = mc
            TextBox1.Refresh()
            Exit While
        End While
        dr2.Close()
        myCon2.Close()
    End Sub

    ''' <summary>
    ''' Deletes the row whose key is in id, then reloads the grid and detaches the tabs when no rows
    ''' remain.
    ''' </summary>
    Private Sub AxCandyButton7_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton7.ClickEvent
        Dim ini, mysql As String
        Dim da As SqlDataAdapter
        Dim myDT As DataTable
        Dim mycmd, mycmd2 As SqlCommand
        ini = Application.StartupPath & "\config.ini"
        If Dir(ini) = "" Then
            MsgBox("没有找到配置文件！", vbCritical + vbOKOnly, "错误")
            Exit Sub
        End If
        Dim myCon As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
        myCon.Open()
        ' The delete targets whatever id currently holds. After a reload, that is the first row
        ' rather than the one last clicked.
        mysql = "delete from systemblmc where id=" & id
        ' The log line is written before ExecuteNonQuery runs, so it appears even if the delete
        ' then throws.
        writeusercz("删除布料分类记录原ID为" & id)
        mycmd = New SqlCommand(mysql, myCon)
        mycmd.ExecuteNonQuery()
        myCon.Close()

        Dim myCon2 As New SqlConnection("server=" & GetINI("system", "ip", "", ini) & ";database=" & GetINI("system", "db", "", ini) & ";uid=" & GetINI("system", "uid", "", ini) & ";pwd=" & GetINI("system", "pwd", "", ini) & ";")
        mycmd2 = New SqlCommand("select * from systemblmc", myCon2)
        da = New SqlDataAdapter("select * from systemblmc", myCon2)
        myDT = New DataTable
        da.Fill(myDT)
        DataGridView1.DataSource = myDT
        DataGridView1.Columns(0).Visible = False
        myCon2.Open()
        Dim dr2 As SqlDataReader = mycmd2.ExecuteReader
        ' If the table is now empty, the loop body never runs. id keeps the deleted key and
        ' TextBox1 keeps the old name.
        While dr2.Read
            id = dr2("id")
            mc = dr2("布料分类名称")
            TextBox1.Text = mc
            TextBox1.Refresh()
            Exit While
        End While
        dr2.Close()
        myCon2.Close()

        ' An empty grid leaves nothing to rename or delete, so both tabs are detached. The add
        ' handlers reattach them.
        If DataGridView1.Rows.Count = 0 Then
            TabPage4.Parent = Nothing
            TabPage3.Parent = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Every resize snaps the form back to 467 by 321, so the user cannot change its size.
    ''' </summary>
    Private Sub 布料分类_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Width = 467
        Me.Height = 321
    End Sub

End Class
