' Keeps the systemckfl table of category names, shown in DataGridView1: names are added from
' TextBox4 by button or Enter key, renamed from TextBox2, and deleted. Each handler that touches
' the database builds its own SqlConnection from config.ini values, then opens and closes it
' itself. Handlers share state through the id and mc fields and TextBox1. A grid click or any
' reload sets these, and the rename and delete handlers act on the row whose id is held there.
' After each change the grid is reloaded, and the first row of the table becomes the current one.
Imports System.Data.SqlClient
Public Class 仓库管理
    ''' <summary>
    ''' Id of the current row. It is set by a grid click or a reload and joined into the update and
    ''' delete statements, so it decides which row those buttons change.
    ''' </summary>
    Dim id As Integer
    ''' <summary>
    ''' Name of the current row as read from the table. Each read also copies it into TextBox1,
    ''' which the rename handler compares with the new name.
    ''' </summary>
    Dim mc As String
    ''' <summary>
    ''' When KeyDown reports Enter, this runs the same add sequence as AxCandyButton4: reject an
    ''' empty name, look for a row with that name, insert it, log it, then reload the grid.
    ''' </summary>
    Private Sub 仓库管理_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Trim makes a name of only spaces count as empty, and the trimmed text is also what
            ' gets stored.
            If Len(Me.TextBox4.Text.Trim) = 0 Then
                MsgBox("请输入仓库分类名称！", MsgBoxStyle.Information, "提示")
                Me.TextBox4.Focus()
                Exit Sub
            End If
            Dim myini As String = Application.StartupPath & "\config.ini"
            ' Dir returns an empty string when the file does not exist, so the handler stops
            ' before building a connection string from absent settings.
            If Dir(myini) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            ' Each GetINI call is given the system section, one of the keys ip, db, uid or pwd,
            ' and the config.ini path.
            Dim cnn As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
            Dim cmd As New SqlCommand("select * from systemckfl where 仓库分类名称=@mc", cnn)
            cmd.Parameters.AddWithValue("@mc", Me.TextBox4.Text.Trim)
            cnn.Open()
            Dim rd As SqlDataReader = cmd.ExecuteReader()
            While rd.Read()
                ' Only the first matching row is looked at. When nothing matches, the loop body
                ' never runs and the insert goes ahead.
                If rd.Item("id") > 0 Then
                    MsgBox("此仓库分类已经存在！", MsgBoxStyle.Information, "提示")
                    rd.Close()
                    cnn.Close()
                    Exit Sub
                End If
                Exit While
            End While
            rd.Close()
            cnn.Close()
            Dim cnn2 As SqlConnection = New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
            Dim sqlstr As String = "INSERT INTO systemckfl(仓库分类名称) VALUES(@mc)"
            Dim cmd2 As New SqlCommand(sqlstr, cnn2)
            cmd2.Parameters.AddWithValue("@mc", Me.TextBox4.Text.Trim)
            cnn2.Open()
            cmd2.ExecuteNonQuery()
            cnn2.Close()
            ' The log text is built before TextBox4 is cleared, since the name is read from it.
            writeusercz("添加仓库分类：" & Me.TextBox4.Text.Trim)
            Me.TextBox4.Text = ""
            Dim cnnSHOWGRID As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
            Dim cmdGri As New SqlCommand("select * from systemckfl", cnnSHOWGRID)
            ' The adapter fills the DataTable over a closed connection, opening and closing it
            ' itself. Column 0 is hidden after binding, and CellClick later reads the row id from
            ' that hidden cell.
            Dim adapter As New SqlDataAdapter("select * from systemckfl", cnnSHOWGRID)
            Dim table As New DataTable
            adapter.Fill(table)
            DataGridView1.DataSource = table
            DataGridView1.Columns(0).Visible = False
            cnnSHOWGRID.Open()
            ' A separate reader over the same query keeps only the first row because of Exit
            ' While. With an empty table the loop does not run, so id, mc and TextBox1 keep their
            ' old values.
            Dim rdGri As SqlDataReader = cmdGri.ExecuteReader()
            While rdGri.Read()
                id = rdGri.Item("id")
                mc = rdGri.Item("仓库分类名称")
                Me.TextBox1.Text = mc
                Exit While
            End While
            rdGri.Close()
            cnnSHOWGRID.Close()
            ' TabPage3 and TabPage4, which are detached when the table is empty, are reattached to
            ' TabControl1 when the matching 权限 entry is 1.
            If 权限(11) = 1 Then Me.TabPage3.Parent = Me.TabControl1
            If 权限(12) = 1 Then Me.TabPage4.Parent = Me.TabControl1
        End If
    End Sub

    ''' <summary>
    ''' Loads the grid and makes the first row current, then hides tabs. With no rows TabPage3 and
    ''' TabPage4 are removed, and TabPage2, TabPage3 and TabPage4 are each also removed when their
    ''' 权限 entry is 0.
    ''' </summary>
    Private Sub 仓库管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myini As String = Application.StartupPath & "\config.ini"
        If Dir(myini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim cnnSHOWGRID As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        Dim cmdGri As New SqlCommand("select * from systemckfl", cnnSHOWGRID)
        Dim adapter As New SqlDataAdapter("select * from systemckfl", cnnSHOWGRID)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        cnnSHOWGRID.Open()
        Dim rdGri As SqlDataReader = cmdGri.ExecuteReader()
        While rdGri.Read()
            id = rdGri.Item("id")
            mc = rdGri.Item("仓库分类名称")
            Me.TextBox1.Text = mc
            Exit While
        End While
        rdGri.Close()
        cnnSHOWGRID.Close()
        If DataGridView1.Rows.Count = 0 Then
            Me.TabPage4.Parent = Nothing
            Me.TabPage3.Parent = Nothing
        End If
        ' These checks run after the empty-table check, so a tab removed for either reason stays
        ' removed. Setting Parent to Nothing detaches the page from TabControl1.
        If 权限(12) = 0 Then Me.TabPage4.Parent = Nothing
        If 权限(11) = 0 Then Me.TabPage3.Parent = Nothing
        If 权限(10) = 0 Then Me.TabPage2.Parent = Nothing
    End Sub

    ''' <summary>
    ''' Any resize snaps the form back to 469 by 324 pixels, so its size stays fixed.
    ''' </summary>
    Private Sub 仓库管理_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Width = 469
        Me.Height = 324
    End Sub

    ''' <summary>
    ''' Takes the id from the hidden first cell of the clicked row, then reads that row from the
    ''' table to refresh id, mc and TextBox1. Header clicks give a RowIndex of -1 and are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Me.DataGridView1.Columns.Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
        If e.RowIndex >= 0 Then
            ' id is changed before the config check, so it holds the clicked row even when the
            ' file is missing and the read is skipped.
            id = Me.DataGridView1.Rows(e.RowIndex).Cells.Item(0).Value
            Dim myini As String = Application.StartupPath & "\config.ini"
            If Dir(myini) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            Dim cnn As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
            Dim cmd As New SqlCommand("select * from systemckfl where id=" & id, cnn)
            ' If the query returns no row, reading rd.Item throws. The message is shown, and id
            ' keeps the value just taken from the grid.
            Try
                cnn.Open()
                Dim rd As SqlDataReader = cmd.ExecuteReader()
                rd.Read()
                id = rd.Item("id")
                mc = rd.Item("仓库分类名称")
                Me.TextBox1.Text = mc
                rd.Close()
                cnn.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
                cnn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds the trimmed name in TextBox4 through the same steps as the Enter handler, with one more
    ''' duplicate query placed before the id test.
    ''' </summary>
    Private Sub AxCandyButton4_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton4.ClickEvent
        If Len(Me.TextBox4.Text.Trim) = 0 Then
            MsgBox("请输入仓库分类名称！", MsgBoxStyle.Information, "提示")
            Me.TextBox4.Focus()
            Exit Sub
        End If
        Dim myini As String = Application.StartupPath & "\config.ini"
        If Dir(myini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim cnn As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        Dim cmd As New SqlCommand("select * from systemckfl where 仓库分类名称=@mc", cnn)
        cmd.Parameters.AddWithValue("@mc", Me.TextBox4.Text.Trim)
        cnn.Open()
        Dim rd As SqlDataReader = cmd.ExecuteReader()
        ' Here any returned row counts as a duplicate, whatever its id. The next query repeats the
        ' lookup and tests for an id above 0.
        While rd.Read()
            MsgBox("此仓库分类名称已经存在！", MsgBoxStyle.Information, "提示")
            rd.Close()
            cnn.Close()
            Exit Sub
        End While
        rd.Close()
        cnn.Close()
        Dim cnn1 As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        Dim cmd1 As New SqlCommand("select * from systemckfl where 仓库分类名称=@mc", cnn1)
        cmd1.Parameters.AddWithValue("@mc", Me.TextBox4.Text.Trim)
        cnn1.Open()
        Dim rd1 As SqlDataReader = cmd1.ExecuteReader()
        While rd1.Read()
            If rd1.Item("id") > 0 Then
                MsgBox("此仓库分类已经存在！", MsgBoxStyle.Information, "提示")
                rd1.Close()
                cnn1.Close()
                Exit Sub
            End If
            Exit While
        End While
        rd1.Close()
        cnn1.Close()
        Dim cnn2 As SqlConnection = New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        Dim sqlstr As String = "INSERT INTO systemckfl(仓库分类名称) VALUES(@mc)"
        Dim cmd2 As New SqlCommand(sqlstr, cnn2)
        cmd2.Parameters.AddWithValue("@mc", Me.TextBox4.Text.Trim)
        cnn2.Open()
        cmd2.ExecuteNonQuery()
        cnn2.Close()
        ' As in the Enter handler, the log text is built before TextBox4 is cleared.
        writeusercz("添加仓库分类：" & Me.TextBox4.Text.Trim)
        Me.TextBox4.Text = ""
        Dim cnnSHOWGRID As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        Dim cmdGri As New SqlCommand("select * from systemckfl", cnnSHOWGRID)
        Dim adapter As New SqlDataAdapter("select * from systemckfl", cnnSHOWGRID)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        cnnSHOWGRID.Open()
        Dim rdGri As SqlDataReader = cmdGri.ExecuteReader()
        While rdGri.Read()
            id = rdGri.Item("id")
            mc = rdGri.Item("仓库分类名称")
            Me.TextBox1.Text = mc
            Exit While
        End While
        rdGri.Close()
        cnnSHOWGRID.Close()
        If 权限(11) = 1 Then Me.TabPage3.Parent = Me.TabControl1
        If 权限(12) = 1 Then Me.TabPage4.Parent = Me.TabControl1
    End Sub

    ''' <summary>
    ''' Renames the current row, taken from the id field, to the trimmed text of TextBox2. It first
    ''' checks that the text is non-empty, differs from TextBox1, and is not already used by a row.
    ''' </summary>
    Private Sub AxCandyButton3_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton3.ClickEvent
        If Len(Me.TextBox2.Text.Trim) = 0 Then
            MsgBox("请输入新仓库分类名称！", MsgBoxStyle.Information, "提示")
            Me.TextBox2.Focus()
            Exit Sub
        End If
        ' The comparison uses untrimmed text. If TextBox1 shows A and TextBox2 holds " A", this
        ' test passes, but the duplicate query searches for A, finds the current row and stops the
        ' rename.
        If Me.TextBox2.Text = Me.TextBox1.Text Then
            MsgBox("两个名称相同，无法完成操作！", MsgBoxStyle.Information, "提示")
            Me.TextBox2.Focus()
            Exit Sub
        End If
        Dim myini As String = Application.StartupPath & "\config.ini"
        If Dir(myini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim cnn As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        Dim cmd As New SqlCommand("select * from systemckfl where 仓库分类名称=@mc", cnn)
        cmd.Parameters.AddWithValue("@mc", Me.TextBox2.Text.Trim)
        cnn.Open()
        Dim rd As SqlDataReader = cmd.ExecuteReader()
        While rd.Read()
            If rd.Item("id") > 0 Then
                MsgBox("此仓库已经存在！", MsgBoxStyle.Information, "提示")
                rd.Close()
                cnn.Close()
                Exit Sub
            End If
            Exit While
        End While
        rd.Close()
        cnn.Close()
        Dim cnn1 As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        ' The update targets whichever id a click or reload last set, which is the row whose name
        ' TextBox1 shows.
        Dim sqlstr As String = "update [systemckfl] set 仓库分类名称=@mc where id=" & id
        Dim cmd1 As New SqlCommand(sqlstr, cnn1)
        cmd1.Parameters.AddWithValue("@mc", Me.TextBox2.Text.Trim)
        cnn1.Open()
        cmd1.ExecuteNonQuery()
        ' The log text is built before TextBox1 is overwritten, so it carries both the old and the
        ' new name.
        writeusercz("修改仓库分类原名称为 " & Me.TextBox1.Text.Trim & " 的新名称为： " & Me.TextBox2.Text.Trim)
        Me.TextBox1.Text = Me.TextBox2.Text
        Me.TextBox2.Text = ""
        cnn1.Close()
        MsgBox("修改成功！", MsgBoxStyle.Information, "提示")
        ' After this reload the current row returns to the first row of the table, not the renamed
        ' one.
        Dim cnnSHOWGRID As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        Dim cmdGri As New SqlCommand("select * from systemckfl", cnnSHOWGRID)
        Dim adapter As New SqlDataAdapter("select * from systemckfl", cnnSHOWGRID)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        cnnSHOWGRID.Open()
        Dim rdGri As SqlDataReader = cmdGri.ExecuteReader()
        While rdGri.Read()
            id = rdGri.Item("id")
            mc = rdGri.Item("仓库分类名称")
            Me.TextBox1.Text = mc
            Me.TextBox1.Refresh()
            Exit While
        End While
        rdGri.Close()
        cnnSHOWGRID.Close()
    End Sub

    ''' <summary>
    ''' Deletes the row whose id the field holds, without a confirmation prompt. It then logs that
    ''' id, reloads the grid, and removes TabPage3 and TabPage4 once the table is empty.
    ''' </summary>
    Private Sub AxCandyButton7_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton7.ClickEvent
        Dim myini As String = Application.StartupPath & "\config.ini"
        If Dir(myini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim cnn As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        cnn.Open()
        Dim sqlstr As String = "delete from systemckfl where id=" & id
        Dim cmd As New SqlCommand(sqlstr, cnn)
        cmd.ExecuteNonQuery()
        cnn.Close()
        ' The log uses id before the reload, because the reload moves id to the first remaining
        ' row.
        writeusercz("删除仓库分类记录原ID为：" & id)
        Dim cnnSHOWGRID As New SqlConnection("server=" & GetINI("system", "ip", "", myini) & ";database=" & GetINI("system", "db", "", myini) & ";uid=" & GetINI("system", "uid", "", myini) & ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        Dim cmdGri As New SqlCommand("select * from systemckfl", cnnSHOWGRID)
        Dim adapter As New SqlDataAdapter("select * from systemckfl", cnnSHOWGRID)
        Dim table As New DataTable
        adapter.Fill(table)
        DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        cnnSHOWGRID.Open()
        Dim rdGri As SqlDataReader = cmdGri.ExecuteReader()
        ' With no rows left the loop does not run, so id still holds the deleted row's id, and a
        ' second delete matches nothing.
        While rdGri.Read()
            id = rdGri.Item("id")
            mc = rdGri.Item("仓库分类名称")
            Me.TextBox1.Text = mc
            Me.TextBox1.Refresh()
            Exit While
        End While
        rdGri.Close()
        cnnSHOWGRID.Close()
        If DataGridView1.Rows.Count = 0 Then
            Me.TabPage4.Parent = Nothing
            Me.TabPage3.Parent = Nothing
        End If
    End Sub
End Class
