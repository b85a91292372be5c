''' <summary>
''' Maintains the systemuser table from a Windows form. Every handler reads ip, db, uid and pwd from
''' the system section of config.ini beside the executable, opens a fresh SqlConnection for each
''' query and closes it itself. Load, add, delete and reload bind the whole table to DataGridView1
''' and copy the first row returned into two sets of boxes, while a grid click copies the clicked
''' row instead. The id field carries the row chosen by either path into the delete and update
''' buttons, so one of those paths must have run before the buttons act on the intended account. The
''' 是数据库连接管理员 flag, set while a row is shown, decides which edit controls are enabled, and tab pages
''' are removed or re-added from the account name and the 权限 entries.
''' </summary>
Public Class 帐号管理

    ''' <summary>
    ''' Primary key of the account shown in the edit boxes. It is set from the first row after each
    ''' reload and from column 0 of a clicked grid row, and the delete and update handlers put it
    ''' into their SQL.
    ''' </summary>
    Private id As Integer

    ''' <summary>
    ''' Enter runs the same add-account steps as AxCandyButton6: validate, check for an existing
    ''' name, insert, log, clear, rebind the grid and show the first row. Here the account name is
    ''' stored as typed (trimmed) rather than lowercased.
    ''' </summary>
    Private Sub 帐号管理_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A 帐号类型 of 0 ends the handler silently, before any validation message. The add,
            ' delete and update buttons start with the same check.
            If 帐号类型 = 0 Then
                Exit Sub
            End If
            ' Name and password must both be non-empty after trimming. The first empty one gets a
            ' prompt and the focus, and nothing is written.
            If Len(TextBox4.Text.Trim()) = 0 Then
                MsgBox("请输入用户名！", MsgBoxStyle.Information, "提示")
                TextBox4.Focus()
                Exit Sub
            End If
            If Len(TextBox3.Text.Trim()) = 0 Then
                MsgBox("请输入密码！", MsgBoxStyle.Information, "提示")
                TextBox3.Focus()
                Exit Sub
            End If

            Dim ConfigFile As String = Application.StartupPath & "\config.ini"
            ' Dir$ returns an empty string when the file does not exist, so a missing config.ini
            ' stops the handler before any connection string is built.
            If Dir$(ConfigFile) = "" Then

                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If


            Dim cn1 As SqlClient.SqlConnection
            ' The connection string is built from four values in the system section, with an empty
            ' default passed to GetINI for each. The same concatenation is repeated for every
            ' connection in this class.
            cn1 = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")

            Dim cm As SqlClient.SqlCommand
            cm = New SqlClient.SqlCommand("select * from systemuser where 用户帐号=@zh", cn1)
            cm.Parameters.AddWithValue("@zh", TextBox4.Text.Trim())

            Dim dr As SqlClient.SqlDataReader

            cn1.Open()
            dr = cm.ExecuteReader
            ' At most one row is examined. A match whose id is above 0 reports the duplicate and
            ' closes the reader and connection before leaving; a match with id 0 or below, or no
            ' match, falls through to the insert.
            While dr.Read()

                If dr.Item("id") > 0 Then
                    MsgBox("此帐号已经存在！", MsgBoxStyle.Information, "提示")
                    dr.Close()
                    cn1.Close()
                    Exit Sub
                End If
                Exit While
            End While
            dr.Close()
            cn1.Close()


            Dim cn As SqlClient.SqlConnection
            cn = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")

            Dim sx As Integer
            ' Only the exact text 用户帐号 maps to leixing 0. Any other selection maps to 1, which
            ' with ComboBox2's two items means 管理员帐号, so this form never inserts type 2.
            If ComboBox2.Text.Trim() = "用户帐号" Then
                sx = 0
            Else
                sx = 1
            End If

            Dim sqlstr As String

            sqlstr = "INSERT INTO systemuser(用户帐号,password,leixing,time,bumen) VALUES(@zh,@mm,@lx,@sj,@bm)"

            Dim cmd5 As SqlClient.SqlCommand
            cmd5 = New SqlClient.SqlCommand(sqlstr, cn)
            cmd5.Parameters.AddWithValue("@zh", TextBox4.Text.Trim)
            cmd5.Parameters.AddWithValue("@mm", TextBox3.Text.Trim)
            cmd5.Parameters.AddWithValue("@lx", sx)
            ' The creation time is stored as CStr(Now): the current date and time formatted as
            ' text under the current culture settings.
            cmd5.Parameters.AddWithValue("@sj", CStr(Now))
            ' The department comes from ComboBox5, a drop-down list filled from systembumen in
            ' Load. It holds the last department read there unless the user picked another.
            cmd5.Parameters.AddWithValue("@bm", ComboBox5.Text.Trim)
            cn.Open()
            cmd5.ExecuteNonQuery()
            cn.Close()

            ' The log entry is written only after the insert has run. An exception from
            ' ExecuteNonQuery leaves the handler before this line, because nothing here catches
            ' it.
            Call writeusercz("添加用户帐号：" & TextBox4.Text.Trim)

            TextBox4.Text = ""
            TextBox3.Text = ""


            Dim cnxx As SqlClient.SqlConnection
            cnxx = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")

            Dim sb2 As SqlClient.SqlDataAdapter
            ' The adapter fills the DataTable for the grid, and a separate command on the same
            ' connection reads the first row afterward. Fill opens and closes a closed connection
            ' by itself, so cnxx is still closed when Open is called below.
            sb2 = New SqlClient.SqlDataAdapter("select * from systemuser", cnxx)
            Dim sbxx As SqlClient.SqlCommand
            sbxx = New SqlClient.SqlCommand("select * from systemuser", cnxx)
            Dim data As DataTable
            data = New DataTable
            sb2.Fill(data)
            DataGridView1.DataSource = data


            Dim lieshu As Integer

            ' Column 0 is hidden, columns 2 onward are hidden, and column 5 is then shown again
            ' under the header 所属部门. With six columns the loop hides columns 2 to 5, leaving only
            ' columns 1 and 5 visible. With fewer than six columns, Columns(5) would throw.
            DataGridView1.Columns(0).Visible = False

            lieshu = DataGridView1.Columns.Count

            For i = 2 To lieshu - 1

                DataGridView1.Columns(i).Visible = False

            Next
            DataGridView1.Columns(5).Visible = True
            DataGridView1.Columns(5).HeaderText = "所属部门"

            Dim drxx As SqlClient.SqlDataReader

            Dim strlx As String

            cnxx.Open()
            drxx = sbxx.ExecuteReader

            ' The first row returned becomes the current account, shown in the boxes below.
            While drxx.Read

                ' If systemuser has no rows, the loop body never runs, so the boxes and id keep
                ' their previous values.
                TextBox2.Text = Trim(drxx("用户帐号"))
                TextBox1.Text = Trim(drxx("password"))

                TextBox6.Text = Trim(drxx("用户帐号"))
                TextBox5.Text = Trim(drxx("password"))

                ' id moves to the first row, so a following delete or update acts on that account
                ' and not on the one just added.
                id = drxx("id")

                ComboBox3.Text = Trim(drxx("bumen"))
                ComboBox6.Text = Trim(drxx("bumen"))

                strlx = ""
                ' Types 0 and 1 clear 是数据库连接管理员. Type 2 sets the flag only for the account named
                ' system and otherwise leaves its previous value. Any other type leaves the flag
                ' unchanged and the type text empty.
                Select Case CInt(drxx("leixing"))
                    Case 0
                        strlx = "用户帐号"
                        是数据库连接管理员 = False
                    Case 1
                        strlx = "管理员帐号"
                        是数据库连接管理员 = False
                    Case 2
                        strlx = "数据连接设置帐号"
                        If drxx("用户帐号") = "system" Then
                            是数据库连接管理员 = True
                        End If
                End Select
                ComboBox4.Text = strlx
                ComboBox1.Text = strlx
                Exit While

            End While

            drxx.Close()
            cnxx.Close()

        End If

    End Sub
    ''' <summary>
    ''' Fills the fixed choice lists, binds the account grid, shows the first account and loads the
    ''' departments, then decides the tab pages and edit controls. The reader steps sit in a Try
    ''' whose Catch only shows the message, so the code after it still runs.
    ''' </summary>
    Private Sub 帐号管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim strxx As String = ""
        ' ComboBox4 gets all three type texts because it displays whatever the shown row holds.
        ' ComboBox1 and ComboBox2, used for editing and adding, offer only the two types this form
        ' writes.
        ComboBox4.Items.Add("用户帐号")
        ComboBox4.Items.Add("管理员帐号")
        ComboBox4.Items.Add("数据连接设置帐号")

        ComboBox1.Items.Add("用户帐号")
        ComboBox1.Items.Add("管理员帐号")

        ComboBox2.Items.Add("用户帐号")
        ComboBox2.Items.Add("管理员帐号")

        ' The DropDownList style limits these boxes to their items, so the later Text assignments
        ' select a matching item rather than entering free text.
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList

        ComboBox5.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox6.DropDownStyle = ComboBoxStyle.DropDownList

        Dim ConfigFile As String = Application.StartupPath & "\config.ini"

        ' A missing config file ends Load before the grid, the tabs and the 权限 checks are set up.
        If Dir$(ConfigFile) = "" Then

            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If

        Dim cn1 As SqlClient.SqlConnection
        cn1 = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")

        Dim sb1 As SqlClient.SqlDataAdapter
        sb1 = New SqlClient.SqlDataAdapter("select * from systemuser", cn1)
        Dim sb As SqlClient.SqlCommand
        sb = New SqlClient.SqlCommand("select * from systemuser", cn1)
        Dim data As DataTable
        data = New DataTable
        ' The fill sits outside the Try, so a connection failure here throws out of Load instead
        ' of reaching the Catch below.
        sb1.Fill(data)
        DataGridView1.DataSource = data

        Dim lieshu As Integer

        DataGridView1.Columns(0).Visible = False

        lieshu = DataGridView1.Columns.Count
        For i = 2 To lieshu - 1

            DataGridView1.Columns(i).Visible = False

        Next

        DataGridView1.Columns(5).Visible = True
        DataGridView1.Columns(5).HeaderText = "所属部门"

        Try

            Dim dr As SqlClient.SqlDataReader
            Dim strlx As String

            cn1.Open()
            dr = sb.ExecuteReader

            ' The first row returned becomes the current account, shown in the boxes below.
            While dr.Read

                TextBox2.Text = Trim(dr("用户帐号"))
                TextBox1.Text = Trim(dr("password"))

                TextBox6.Text = Trim(dr("用户帐号"))
                TextBox5.Text = Trim(dr("password"))

                id = dr("id")

                ComboBox3.Text = Trim(dr("bumen"))
                ComboBox6.Text = Trim(dr("bumen"))

                strlx = ""
                Select Case CInt(dr("leixing"))
                    Case 0
                        strlx = "用户帐号"
                        是数据库连接管理员 = False
                    Case 1
                        strlx = "管理员帐号"
                        是数据库连接管理员 = False
                    Case 2
                        strlx = "数据连接设置帐号"
                        If dr("用户帐号") = "system" Then
                            是数据库连接管理员 = True
                        End If
                End Select
                ComboBox4.Text = strlx
                ComboBox1.Text = strlx
                ' strxx keeps the first account's department so it can be applied to ComboBox6
                ' again once the department list exists.
                strxx = Trim(dr("bumen"))
                ' For the first row, system loses TabPage3 and TabPage4, admin loses only
                ' TabPage4, and any other name gets both back. Setting Parent to TabControl1 adds
                ' a removed page back at the end of the tab strip.
                If Trim(dr("用户帐号")) = "system" Then
                    TabPage3.Parent = Nothing
                    TabPage4.Parent = Nothing
                Else
                    TabPage3.Parent = Me.TabControl1
                    TabPage4.Parent = Me.TabControl1
                    If Trim(dr("用户帐号")) = "admin" Then
                        TabPage4.Parent = Nothing
                    Else
                        TabPage4.Parent = Me.TabControl1
                    End If
                End If

                Exit While

            End While

            dr.Close()
            cn1.Close()

            Dim cn2 As SqlClient.SqlConnection
            cn2 = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")
            Dim cm2 As SqlClient.SqlCommand
            cm2 = New SqlClient.SqlCommand("select * from systembumen", cn2)
            cn2.Open()
            Dim dr2 As SqlClient.SqlDataReader
            dr2 = cm2.ExecuteReader
            ' Every department is added to both lists and each Text assignment selects it, so
            ' ComboBox5 finishes on the last department returned.
            While dr2.Read
                ComboBox5.Items.Add((Trim(dr2("部门名称"))))
                ComboBox6.Items.Add((Trim(dr2("部门名称"))))

                ComboBox5.Text = (Trim(dr2("部门名称")))
                ComboBox6.Text = (Trim(dr2("部门名称")))

            End While
            dr2.Close()
            cn2.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        ' Clicking column 1's header no longer reorders the grid. The grid click applies the same
        ' setting again.
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

        ' When the shown row set 是数据库连接管理员, the type, password and department edit controls are
        ' disabled and AxCandyButton3 and AxCandyButton4 are hidden. Otherwise they are all
        ' enabled and shown.
        If 是数据库连接管理员 = True Then
            ComboBox1.Enabled = False
            TextBox5.Enabled = False
            ComboBox6.Enabled = False
            AxCandyButton3.Visible = False
            AxCandyButton4.Visible = False
        Else
            ComboBox1.Enabled = True
            TextBox5.Enabled = True
            ComboBox6.Enabled = True
            AxCandyButton3.Visible = True
            AxCandyButton4.Visible = True
        End If

        ' ComboBox2 defaults to 用户帐号, so a new account is type 0 unless the user changes it.
        ComboBox2.Text = "用户帐号"
        ' Applied again here because ComboBox6 is a drop-down list that had no items when the
        ' first row was shown. Only this later assignment can select the department.
        ComboBox6.Text = strxx

        ' The 权限 checks run last and only remove pages, so a 0 entry hides a page even when the
        ' account-name rules above added it. Index 36 governs TabPage4, 35 TabPage3 and 34
        ' TabPage2.
        If 权限(36) = 0 Then
            TabPage4.Parent = Nothing
        End If
        If 权限(35) = 0 Then
            TabPage3.Parent = Nothing
        End If
        If 权限(34) = 0 Then
            TabPage2.Parent = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Clears the add-account inputs and returns the focus to the name box. Nothing is written.
    ''' </summary>
    Private Sub AxCandyButton5_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton5.ClickEvent

        TextBox4.Text = ""
        TextBox3.Text = ""
        TextBox4.Focus()

    End Sub

    ''' <summary>
    ''' Shows the clicked row in both sets of boxes and makes it the target of delete and update. A
    ''' header click (row index -1) is skipped, but the control-state block at the end still runs
    ''' with the current flag.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        If e.RowIndex >= 0 Then

            ' The id is read from column 0, which stays hidden in the grid, and is then
            ' concatenated into the query text.
            id = DataGridView1.Rows(e.RowIndex).Cells(0).Value

            Dim ConfigFile As String = Application.StartupPath & "\config.ini"

            If Dir$(ConfigFile) = "" Then

                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub

            End If

            Dim cn1 As SqlClient.SqlConnection
            cn1 = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")
            Dim cmxx As SqlClient.SqlCommand
            cmxx = New SqlClient.SqlCommand("select * from systemuser where id=" & id, cn1)

            Try

                cn1.Open()
                Dim drxx As SqlClient.SqlDataReader
                Dim strlx As String

                drxx = cmxx.ExecuteReader
                ' If no row has this id, Read returns False and the first field access throws. The
                ' Catch then shows the message and the boxes stay as they were.
                drxx.Read()

                TextBox2.Text = Trim(drxx("用户帐号"))
                TextBox1.Text = Trim(drxx("password"))

                TextBox6.Text = Trim(drxx("用户帐号"))
                TextBox5.Text = Trim(drxx("password"))

                ComboBox3.Text = Trim(drxx("bumen"))
                ComboBox6.Text = Trim(drxx("bumen"))

                strlx = ""
                ' Unlike the reload paths, type 2 sets 是数据库连接管理员 here for any account name, not
                ' only for system.
                Select Case CInt(drxx("leixing"))
                    Case 0
                        strlx = "用户帐号"
                        是数据库连接管理员 = False
                    Case 1
                        strlx = "管理员帐号"
                        是数据库连接管理员 = False
                    Case 2
                        strlx = "数据连接设置帐号"
                        是数据库连接管理员 = True
                End Select
                ComboBox4.Text = strlx
                ComboBox1.Text = strlx

                ' system loses TabPage3 and TabPage4. For other names, each page returns only when
                ' its 权限 entry is exactly 1, and after that admin loses TabPage4 again.
                If Trim(drxx("用户帐号")) = "system" Then
                    TabPage3.Parent = Nothing
                    TabPage4.Parent = Nothing
                Else

                    If 权限(34) = 1 Then
                        TabPage2.Parent = Me.TabControl1
                    End If
                    If 权限(35) = 1 Then
                        TabPage3.Parent = Me.TabControl1
                    End If
                    If 权限(36) = 1 Then
                        TabPage4.Parent = Me.TabControl1
                    End If

                    If Trim(drxx("用户帐号")) = "admin" Then
                        TabPage4.Parent = Nothing
                    End If
                End If
                drxx.Close()
                cn1.Close()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        If 是数据库连接管理员 = True Then
            ComboBox1.Enabled = False
            TextBox5.Enabled = False
            ComboBox6.Enabled = False
            AxCandyButton3.Visible = False
            AxCandyButton4.Visible = False
        Else
            ComboBox1.Enabled = True
            TextBox5.Enabled = True
            ComboBox6.Enabled = True
            AxCandyButton3.Visible = True
            AxCandyButton4.Visible = True
        End If
        ' Resets the new-account type to 用户帐号 after each click.
        ComboBox2.Text = "用户帐号"

    End Sub

    ''' <summary>
    ''' Adds an account from TextBox4, TextBox3, ComboBox2 and ComboBox5 with the name lowercased.
    ''' The duplicate check searches for the same lowercased name, so the two steps agree. The log
    ''' message uses the name as typed.
    ''' </summary>
    Private Sub AxCandyButton6_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton6.ClickEvent

        If 帐号类型 = 0 Then
            Exit Sub
        End If

        If Len(TextBox4.Text.Trim()) = 0 Then
            MsgBox("请输入用户名！", MsgBoxStyle.Information, "提示")
            TextBox4.Focus()
            Exit Sub
        End If
        If Len(TextBox3.Text.Trim()) = 0 Then
            MsgBox("请输入密码！", MsgBoxStyle.Information, "提示")
            TextBox3.Focus()
            Exit Sub
        End If

        Dim ConfigFile As String = Application.StartupPath & "\config.ini"
        If Dir$(ConfigFile) = "" Then

            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If


        Dim cn1 As SqlClient.SqlConnection
        cn1 = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")

        Dim cm As SqlClient.SqlCommand
        cm = New SqlClient.SqlCommand("select * from systemuser where 用户帐号=@zh", cn1)
        cm.Parameters.AddWithValue("@zh", LCase(TextBox4.Text.Trim()))

        Dim dr As SqlClient.SqlDataReader

        cn1.Open()
        dr = cm.ExecuteReader
        '首先检查是否已经存在该帐号
        While dr.Read()

            If dr.Item("id") > 0 Then
                MsgBox("此帐号已经存在！", MsgBoxStyle.Information, "提示")
                dr.Close()
                cn1.Close()
                Exit Sub
            End If
            Exit While
        End While
        dr.Close()
        cn1.Close()

        Dim cn As SqlClient.SqlConnection
        cn = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")

        Dim sx As Integer
        If ComboBox2.Text.Trim() = "用户帐号" Then
            sx = 0
        Else
            sx = 1
        End If

        Dim sqlstr As String

        sqlstr = "INSERT INTO systemuser(用户帐号,password,leixing,time,bumen) VALUES(@zh,@mm,@lx,@sj,@bm)"

        Dim cmd5 As SqlClient.SqlCommand
        cmd5 = New SqlClient.SqlCommand(sqlstr, cn)
        cmd5.Parameters.AddWithValue("@zh", LCase(TextBox4.Text.Trim))
        cmd5.Parameters.AddWithValue("@mm", TextBox3.Text.Trim)
        cmd5.Parameters.AddWithValue("@lx", sx)
        cmd5.Parameters.AddWithValue("@sj", CStr(Now))
        cmd5.Parameters.AddWithValue("@bm", ComboBox5.Text.Trim)
        cn.Open()
        cmd5.ExecuteNonQuery()
        cn.Close()

        Call writeusercz("添加用户帐号：" & TextBox4.Text.Trim)

        TextBox4.Text = ""
        TextBox3.Text = ""


        Dim cnxx As SqlClient.SqlConnection
        cnxx = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")

        Dim sb2 As SqlClient.SqlDataAdapter
        sb2 = New SqlClient.SqlDataAdapter("select * from systemuser", cnxx)
        Dim sbxx As SqlClient.SqlCommand
        sbxx = New SqlClient.SqlCommand("select * from systemuser", cnxx)
        Dim data As DataTable
        data = New DataTable
        sb2.Fill(data)
        DataGridView1.DataSource = data


        Dim drxx As SqlClient.SqlDataReader

        Dim strlx As String

        cnxx.Open()

        drxx = sbxx.ExecuteReader

        ' The first row returned becomes the current account, shown in the boxes below.
        While drxx.Read

            TextBox2.Text = Trim(drxx("用户帐号"))
            TextBox1.Text = Trim(drxx("password"))

            TextBox6.Text = Trim(drxx("用户帐号"))
            TextBox5.Text = Trim(drxx("password"))

            ' After the add, the first row becomes the delete and update target again.
            id = drxx("id")

            ComboBox3.Text = Trim(drxx("bumen"))
            ComboBox6.Text = Trim(drxx("bumen"))

            strlx = ""
            Select Case CInt(drxx("leixing"))
                Case 0
                    strlx = "用户帐号"
                    是数据库连接管理员 = False
                Case 1
                    strlx = "管理员帐号"
                    是数据库连接管理员 = False
                Case 2
                    strlx = "数据连接设置帐号"
                    If drxx("用户帐号") = "system" Then
                        是数据库连接管理员 = True
                    End If
            End Select
            ComboBox4.Text = strlx
            ComboBox1.Text = strlx

            Exit While

        End While

        drxx.Close()
        cnxx.Close()

    End Sub

    ''' <summary>
    ''' Deletes the account whose id is current, logs it, rebinds the grid and shows the first
    ''' remaining row. The target is the last clicked row or, if no row has been clicked since the
    ''' last reload, the first row.
    ''' </summary>
    Private Sub AxCandyButton7_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton7.ClickEvent

        If 帐号类型 = 0 Then
            Exit Sub
        End If

        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim ConfigFile As String = Application.StartupPath & "\config.ini"

        If Dir$(ConfigFile) = "" Then

            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")

        Else

            Dim strsql As String

            Dim cn0 As SqlClient.SqlConnection
            cn0 = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")
            cn0.Open()

            ' If no row has this id, the DELETE affects nothing and raises no error.
            strsql = "delete from systemuser where id=" & id
            ' The log entry is written before the DELETE runs, so it is recorded even if the
            ' statement then fails.
            Call writeusercz("删除用户帐号原ID为：" & id)

            Dim cm0 As SqlClient.SqlCommand
            cm0 = New SqlClient.SqlCommand(strsql, cn0)
            cm0.ExecuteNonQuery()

            cn0.Close()

            Dim cn1 As SqlClient.SqlConnection
            cn1 = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")

            Dim sb1 As SqlClient.SqlDataAdapter
            sb1 = New SqlClient.SqlDataAdapter("select * from systemuser", cn1)
            Dim sb As SqlClient.SqlCommand
            sb = New SqlClient.SqlCommand("select * from systemuser", cn1)
            Dim data As DataTable
            data = New DataTable
            sb1.Fill(data)
            DataGridView1.DataSource = data

            Dim dr As SqlClient.SqlDataReader
            Dim strlx As String

            cn1.Open()
            dr = sb.ExecuteReader
            ' The first row returned becomes the current account, shown in the boxes below.
            While dr.Read

                TextBox2.Text = Trim(dr("用户帐号"))
                TextBox1.Text = Trim(dr("password"))

                TextBox6.Text = Trim(dr("用户帐号"))
                TextBox5.Text = Trim(dr("password"))

                id = dr("id")

                ComboBox3.Text = Trim(dr("bumen"))
                ComboBox6.Text = Trim(dr("bumen"))

                strlx = ""
                Select Case CInt(dr("leixing"))
                    Case 0
                        strlx = "用户帐号"
                        是数据库连接管理员 = False
                    Case 1
                        strlx = "管理员帐号"
                        是数据库连接管理员 = False
                    Case 2
                        strlx = "数据连接设置帐号"
                        If dr("用户帐号") = "system" Then
                            是数据库连接管理员 = True
                        End If
                End Select
                ComboBox4.Text = strlx
                ComboBox1.Text = strlx

                ' Only the system rule runs here: TabPage3 and TabPage4 are removed for it. No
                ' page is re-added, no 权限 entry is checked, and the enabled state of the edit
                ' controls is left as it was.
                If Trim(dr("用户帐号")) = "system" Then
                    TabPage3.Parent = Nothing
                    TabPage4.Parent = Nothing
                End If

                Exit While

            End While

            dr.Close()
            cn1.Close()
        End If

    End Sub

    ''' <summary>
    ''' Rebinds the grid, hides column 0 and columns 2 onward, and shows the first row again,
    ''' discarding edits in the boxes. Column 5 stays hidden after the loop. 帐号类型, the tabs and the
    ''' enabled controls are not touched.
    ''' </summary>
    Private Sub AxCandyButton3_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton3.ClickEvent

        Dim ConfigFile As String = Application.StartupPath & "\config.ini"

        If Dir$(ConfigFile) = "" Then

            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub

        End If


        Dim cn1 As SqlClient.SqlConnection
        cn1 = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")
        Dim cmxx As SqlClient.SqlCommand
        Dim sb1 As SqlClient.SqlDataAdapter
        sb1 = New SqlClient.SqlDataAdapter("select * from systemuser", cn1)
        Dim data As DataTable
        data = New DataTable
        sb1.Fill(data)
        DataGridView1.DataSource = data

        cmxx = New SqlClient.SqlCommand("select * from systemuser", cn1)

        Dim lieshu As Integer

        DataGridView1.Columns(0).Visible = False

        lieshu = DataGridView1.Columns.Count
        For i = 2 To lieshu - 1

            DataGridView1.Columns(i).Visible = False

        Next


        cn1.Open()
        Dim drxx As SqlClient.SqlDataReader
        Dim strlx As String
        drxx = cmxx.ExecuteReader

        While drxx.Read

            TextBox2.Text = Trim(drxx("用户帐号"))
            TextBox1.Text = Trim(drxx("password"))

            TextBox6.Text = Trim(drxx("用户帐号"))
            TextBox5.Text = Trim(drxx("password"))

            id = drxx("id")

            ComboBox3.Text = Trim(drxx("bumen"))
            ComboBox6.Text = Trim(drxx("bumen"))

            strlx = ""
            Select Case CInt(drxx("leixing"))
                Case 0
                    strlx = "用户帐号"
                    是数据库连接管理员 = False
                Case 1
                    strlx = "管理员帐号"
                    是数据库连接管理员 = False
                Case 2
                    strlx = "数据连接设置帐号"
                    If drxx("用户帐号") = "system" Then
                        是数据库连接管理员 = True
                    End If
            End Select
            ComboBox4.Text = strlx
            ComboBox1.Text = strlx

            Exit While

        End While

        drxx.Close()
        cn1.Close()


    End Sub

    ''' <summary>
    ''' Saves the password, type and department of the account id points to, then copies the edit
    ''' boxes into the display boxes. The account name is not part of the UPDATE, and the grid is
    ''' not reloaded.
    ''' </summary>
    Private Sub AxCandyButton4_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton4.ClickEvent

        If 帐号类型 = 0 Then
            Exit Sub
        End If

        If Len(TextBox5.Text.Trim()) = 0 Then
            MsgBox("请输入密码", MsgBoxStyle.Information, "提示")
            TextBox5.Focus()
            Exit Sub
        End If

        Dim ConfigFile As String = Application.StartupPath & "\config.ini"

        If Dir$(ConfigFile) = "" Then

            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub

        End If

        Dim cn1 As SqlClient.SqlConnection
        cn1 = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", ConfigFile) & ";database=" & GetINI("system", "db", "", ConfigFile) & ";uid=" & GetINI("system", "uid", "", ConfigFile) & ";pwd=" & GetINI("system", "pwd", "", ConfigFile) & ";")
        Dim sx As Integer
        ' The exact text 用户帐号 gives 0 and any other text gives 1, so saving writes only type 0 or
        ' 1.
        If ComboBox1.Text = "用户帐号" Then
            sx = 0
        Else
            sx = 1
        End If

        Dim czstr As String

        czstr = "update [systemuser] set password=@mm,leixing=@lx,bumen=@bm where id=" & id
        Dim cm1 As SqlClient.SqlCommand
        cm1 = New SqlClient.SqlCommand(czstr, cn1)
        cm1.Parameters.AddWithValue("@mm", TextBox5.Text.Trim())
        cm1.Parameters.AddWithValue("@lx", sx)
        cm1.Parameters.AddWithValue("@bm", ComboBox6.Text.Trim)
        cn1.Open()
        cm1.ExecuteNonQuery()
        cn1.Close()
        Call writeusercz("修改用户帐号资料：" & TextBox6.Text.Trim)
        ' The display boxes take the edited values so they match what was saved without another
        ' query.
        TextBox1.Text = TextBox5.Text
        TextBox2.Text = TextBox6.Text

        ComboBox3.Text = ComboBox6.Text
        ComboBox4.Text = ComboBox1.Text
        MsgBox("修改成功！", MsgBoxStyle.Information, "提示")

    End Sub

    ''' <summary>
    ''' Every resize sets the form back to 541 by 321. The follow-up Resize sees the same size, so
    ''' the reassignments stop there.
    ''' </summary>
    Private Sub 帐号管理_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Width = 541
        Me.Height = 321
    End Sub
End Class
