''' <summary>
''' Form that lists the rows of systemblmc in the left grid and, for a chosen row, shows the
''' matching systemcc rows and four weight totals on the right. Load fills the left grid and calls
''' 初始右列表 for row 0, and double-clicking a row calls it again for that row. Each call rereads
''' config.ini, builds a fresh connection string from the ip, db, uid and pwd values GetINI returns,
''' and runs its own queries. The totals come from the whole systemscd and systemcc tables, so they
''' stay the same whichever row is chosen; only the right grid depends on the row.
''' </summary>
Public Class 库存成品

    Private Sub 库存成品_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim file As String = System.Windows.Forms.Application.StartupPath + "\config.ini"
        ' Dir returns an empty string when the path does not exist, so loading stops after the
        ' message and both grids stay empty.
        If Dir(file) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", file) & ";database=" & GetINI("system", "db", "", file) & ";uid=" & GetINI("system", "uid", "", file) & ";pwd=" & GetINI("system", "pwd", "", file) & ";")
        Dim sql As New SqlClient.SqlCommand("select * from systemblmc", conn)
        Dim ap As New SqlClient.SqlDataAdapter("select * from systemblmc", conn)
        Dim table As New DataTable
        ' Fill opens and closes the connection itself, so no explicit Open is needed here.
        ap.Fill(table)
        Me.DataGridView1.DataSource = table
        DataGridView1.Columns(0).Visible = False
        初始右列表(0)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Clicking a column header gives RowIndex -1, which would otherwise index outside the Rows
        ' collection.
        If e.RowIndex < 0 Then Exit Sub
        初始右列表(e.RowIndex)
    End Sub
    ''' <summary>
    ''' Fills the right grid and the four text boxes for the left-grid row at rowIndex; the value in
    ''' that row's column 1 selects the systemcc rows.
    ''' </summary>
    Public Sub 初始右列表(ByVal rowIndex As Integer)
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        If DataGridView1.Rows.Count > 0 Then
            Dim file As String = System.Windows.Forms.Application.StartupPath + "\config.ini"
            If Dir(file) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            Dim conn As New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", file) & ";database=" & GetINI("system", "db", "", file) & ";uid=" & GetINI("system", "uid", "", file) & ";pwd=" & GetINI("system", "pwd", "", file) & ";")
            Dim sql As New SqlClient.SqlCommand("select * from systemcc where bl=@bl", conn)
            ' The value is passed as a parameter and compared with the bl column, so any text in
            ' the cell is matched literally rather than spliced into the SQL.
            sql.Parameters.AddWithValue("@bl", DataGridView1.Rows(rowIndex).Cells(1).Value.ToString)
            Dim ap As New SqlClient.SqlDataAdapter(sql)
            Dim table As New DataTable
            ap.Fill(table)
            Me.DataGridView2.DataSource = table

            DataGridView2.Columns(0).Visible = False
            Dim xb As Integer
            xb = DataGridView2.Columns.Count
            ' Hides every column from 2 onward and then shows only 3 and 10 again; indexing column
            ' 10 requires systemcc to return at least eleven columns.
            For c As Integer = 2 To xb - 1
                DataGridView2.Columns(c).Visible = False
            Next
            DataGridView2.Columns(1).HeaderText = "名称(编号)"
            DataGridView2.Columns(3).Visible = True
            DataGridView2.Columns(3).Width = 100
            DataGridView2.Columns(3).HeaderText = "重量(公斤)"

            DataGridView2.Columns(10).Visible = True
            DataGridView2.Columns(10).Width = 50
            DataGridView2.Columns(10).HeaderText = "类型"
            ' The totals are only computed when the chosen group has at least one row; otherwise
            ' the boxes are cleared.
            If DataGridView2.Rows.Count > 0 Then

                Dim d As Decimal = 0
                For i As Integer = 0 To DataGridView2.Rows.Count - 1
                    d = d + Val(DataGridView2.Rows(i).Cells(3).Value.ToString)
                Next

                Dim cksql As New SqlClient.SqlCommand("select * from systemscd", New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", file) & ";database=" & GetINI("system", "db", "", file) & ";uid=" & GetINI("system", "uid", "", file) & ";pwd=" & GetINI("system", "pwd", "", file) & ";"))
                Dim ckrs As SqlClient.SqlDataReader
                Dim cksd As Decimal = 0
                cksql.Connection.Open()
                ckrs = cksql.ExecuteReader
                ' Adds cpnum over every systemscd row; Val reads the leading number of each value
                ' and gives 0 when none is found.
                While ckrs.Read
                    cksd = cksd + Val(ckrs("cpnum"))
                End While
                ckrs.Close()
                cksql.Connection.Close()


                ' Sums cczl over all systemcc rows with lx=0, across all groups, not just the one
                ' shown.
                Dim cksql1 As New SqlClient.SqlCommand("select * from systemcc where lx=0", New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", file) & ";database=" & GetINI("system", "db", "", file) & ";uid=" & GetINI("system", "uid", "", file) & ";pwd=" & GetINI("system", "pwd", "", file) & ";"))
                Dim ckrs1 As SqlClient.SqlDataReader
                Dim cksd1 As Decimal = 0
                cksql1.Connection.Open()
                ckrs1 = cksql1.ExecuteReader
                While ckrs1.Read
                    cksd1 = cksd1 + Val(ckrs1("cczl"))
                End While
                cksql1.Connection.Dispose()
                cksql1.Connection.Close()


                ' Same sum for lx=1 rows.
                Dim cksql2 As New SqlClient.SqlCommand("select * from systemcc where lx=1", New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", file) & ";database=" & GetINI("system", "db", "", file) & ";uid=" & GetINI("system", "uid", "", file) & ";pwd=" & GetINI("system", "pwd", "", file) & ";"))
                Dim ckrs2 As SqlClient.SqlDataReader
                Dim cksd2 As Decimal = 0
                cksql2.Connection.Open()
                ckrs2 = cksql2.ExecuteReader
                While ckrs2.Read
                    cksd2 = cksd2 + Val(ckrs2("cczl"))
                End While
                cksql2.Connection.Dispose()
                cksql2.Connection.Close()


                TextBox1.Text = cksd
                TextBox2.Text = cksd1
                TextBox3.Text = cksd2
                ' Balance is the systemscd total minus the lx=0 total plus the lx=1 total, e.g.
                ' 500 − 120 + 30 = 410.
                TextBox4.Text = cksd - cksd1 + cksd2
            Else
                TextBox1.Text = ""
                TextBox2.Text = ""
                TextBox3.Text = ""
                TextBox4.Text = ""
            End If
        End If
    End Sub
End Class
