' Shows a list of materials and, for a chosen one, its movement records with weight and price
' totals. On load it reads the SQL Server address, database and login from config.ini beside the
' executable and fills the left grid from systemclmc. It then calls 初始右列表 to fill the right grid
' for the first row. Double-clicking a left-grid row repeats the same query and totals for that
' row. Both detail paths fetch systemcgjc rows whose ys equals column 1 of the material row, then
' sum column 3 weights by the code in column 11 into four text boxes.
Imports System.Data.SqlClient
Public Class 库存材料
    Private Sub 库存材料_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim inipath As String = Application.StartupPath & "\config.ini"
        ' Dir returns an empty string for a missing file, so the handler exits before any query
        ' and 初始右列表 is never reached.
        If Dir(inipath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        ' The connection string comes from the ip, db, uid and pwd keys of the [system] section;
        ' the file is read again on every query, so edits apply to the next load or double-click.
        Dim constr As String = "server=" & GetINI("system", "ip", "", inipath) & ";database=" & GetINI("system", "db", "", inipath) & ";uid=" & GetINI("system", "uid", "", inipath) & ";pwd=" & GetINI("system", "pwd", "", inipath) & ";"
        Dim mycon As New SqlConnection(constr)
        Dim mycmd As New SqlCommand("select * from systemclmc", mycon)
        Dim myda As New SqlDataAdapter("select * from systemclmc", mycon)
        Dim table As New DataTable
        ' Fill opens and closes the connection itself, so no explicit Open or Close is needed; a
        ' connection or SQL failure here raises out of the Load handler.
        myda.Fill(table)
        Me.DataGridView1.DataSource = table
        ' Column 0 stays bound while hidden; column 1 holds the value that the detail queries
        ' match against ys.
        Me.DataGridView1.Columns(0).Visible = False
        初始右列表()
    End Sub

    ''' <summary>
    ''' Reloads the right grid for the clicked material; a header click has RowIndex -1 and is
    ''' skipped by the check below.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Me.DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        If e.RowIndex >= 0 Then
            Dim cjid As Object = Me.DataGridView1.Rows(e.RowIndex).Cells(0).Value.ToString
            Dim inipath As String = Application.StartupPath & "\config.ini"
            If Dir(inipath) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            Dim constr As String = "server=" & GetINI("system", "ip", "", inipath) & ";database=" & GetINI("system", "db", "", inipath) & ";uid=" & GetINI("system", "uid", "", inipath) & ";pwd=" & GetINI("system", "pwd", "", inipath) & ";"
            Dim mycon As New SqlConnection(constr)
            Dim mycmd As New SqlCommand("select * from systemcgjc where ys=@ys", mycon)
            ' The @ys parameter is the clicked row's column 1 text, so only records with exactly
            ' that ys are returned.
            mycmd.Parameters.AddWithValue("@ys", Me.DataGridView1.Rows(e.RowIndex).Cells(1).Value.ToString)
            Dim myda As New SqlDataAdapter(mycmd)
            Dim table As New DataTable
            myda.Fill(table)
            Me.DataGridView2.DataSource = table
            Me.DataGridView2.Columns(0).Visible = False
            Dim count As Integer = Me.DataGridView2.Columns.Count
            ' Hides every column from index 2 up, then shows only 3 (weight), 10 (unit price) and
            ' 11 (in/return/use code). The result must therefore have at least 12 columns.
            For k As Integer = 2 To count - 1
                Me.DataGridView2.Columns(k).Visible = False
            Next
            Me.DataGridView2.Columns(1).HeaderText = "名称(编号)"
            Me.DataGridView2.Columns(3).Visible = True
            Me.DataGridView2.Columns(3).Width = 100
            Me.DataGridView2.Columns(3).HeaderText = "重量"
            Me.DataGridView2.Columns(11).Visible = True
            Me.DataGridView2.Columns(11).HeaderText = "进/退/用"
            Me.DataGridView2.Columns(11).Width = 100
            Me.DataGridView2.Columns(10).Visible = True
            Me.DataGridView2.Columns(10).HeaderText = "单价(公斤/元)"
            Me.DataGridView2.Columns(10).Width = 90
            ' With no matching records, all four boxes are cleared rather than showing zeros.
            If Me.DataGridView2.Rows.Count > 0 Then
                Dim zjcl As Decimal
                Dim jlcs As Integer
                Dim JLCJDJ As Decimal
                Dim CGSZL As Decimal
                Dim CGCLTHL As Decimal
                Dim CGSCL As Decimal
                ' Code 0 rows add their weight to zjcl. Those among them whose column 10 is
                ' neither production text are counted in jlcs, and their column 10 price is added
                ' to JLCJDJ. Val turns an empty or non-numeric cell into 0.
                For k As Integer = 0 To Me.DataGridView2.Rows.Count - 1
                    If Me.DataGridView2.Rows(k).Cells(11).Value.ToString = "0" Then
                        zjcl = zjcl + Val(Me.DataGridView2.Rows(k).Cells(3).Value.ToString)
                        If Me.DataGridView2.Rows(k).Cells(10).Value.ToString <> "生产使用" And Me.DataGridView2.Rows(k).Cells(10).Value.ToString <> "生产删除" Then
                            jlcs += 1
                            JLCJDJ += Val(Me.DataGridView2.Rows(k).Cells(10).Value.ToString)
                        End If
                    End If
                Next
                ' Codes 2, 1 and 3 are summed into CGSZL, CGCLTHL and CGSCL by separate passes
                ' over the same rows.
                For k As Integer = 0 To Me.DataGridView2.Rows.Count - 1
                    If Me.DataGridView2.Rows(k).Cells(11).Value.ToString = "2" Then
                        CGSZL += Val(Me.DataGridView2.Rows(k).Cells(3).Value.ToString)
                    End If
                Next
                For k As Integer = 0 To Me.DataGridView2.Rows.Count - 1
                    If Me.DataGridView2.Rows(k).Cells(11).Value.ToString = "1" Then
                        CGCLTHL += Val(Me.DataGridView2.Rows(k).Cells(3).Value.ToString)
                    End If
                Next
                For k As Integer = 0 To Me.DataGridView2.Rows.Count - 1
                    If Me.DataGridView2.Rows(k).Cells(11).Value.ToString = "3" Then
                        CGSCL += Val(Me.DataGridView2.Rows(k).Cells(3).Value.ToString)
                    End If
                Next
                ' Example: code 0 rows of 100 kg at 5 and 50 kg at 7, code 1 of 10 kg, code 2 of
                ' 30 kg and code 3 of 5 kg. These give 150 - 10 - 30 + 5 = 115 kg here, an average
                ' price of 6, 25 kg in TextBox3 and 10 kg in TextBox4.
                Me.TextBox1.Text = Val((zjcl - CGCLTHL - CGSZL + CGSCL)) & " 公斤"
                ' Testing jlcs avoids dividing by zero when no code 0 row counts toward the price;
                ' Math.Round rounds half to even at two places.
                If jlcs > 0 Then
                    Me.TextBox2.Text = Math.Round((JLCJDJ / jlcs), 2).ToString & " 元/公斤"
                Else
                    Me.TextBox2.Text = ""
                End If
                Me.TextBox3.Text = CGSZL - CGSCL & " 公斤"
                Me.TextBox4.Text = CGCLTHL & " 公斤"
            Else
                Me.TextBox1.Text = ""
                Me.TextBox2.Text = ""
                Me.TextBox3.Text = ""
                Me.TextBox4.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the same query, column layout and totals as the double-click handler, but for row 0 of
    ''' the left grid; Load calls it once after filling that grid.
    ''' </summary>
    Sub 初始右列表()
        ' A failing statement is skipped instead of stopping the routine, and only the latest
        ' error is reported at the end.
        On Error Resume Next

        Me.DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        If Me.DataGridView1.Rows.Count > 0 Then
            Dim cjid As Object = Me.DataGridView1.Rows(0).Cells(0).Value.ToString
            Dim inipath As String = Application.StartupPath & "\config.ini"
            If Dir(inipath) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            Dim constr As String = "server=" & GetINI("system", "ip", "", inipath) & ";database=" & GetINI("system", "db", "", inipath) & ";uid=" & GetINI("system", "uid", "", inipath) & ";pwd=" & GetINI("system", "pwd", "", inipath) & ";"
            Dim mycon As New SqlConnection(constr)
            Dim mycmd As New SqlCommand("select * from systemcgjc where ys=@ys", mycon)
            ' Uses row 0's column 1, so the first view shows whichever material the left query
            ' returned first.
            mycmd.Parameters.AddWithValue("@ys", Me.DataGridView1.Rows(0).Cells(1).Value.ToString)
            Dim myda As New SqlDataAdapter(mycmd)
            Dim table As New DataTable
            myda.Fill(table)
            Me.DataGridView2.DataSource = table
            Me.DataGridView2.Columns(0).Visible = False
            Dim count As Integer = Me.DataGridView2.Columns.Count
            For k As Integer = 2 To count - 1
                Me.DataGridView2.Columns(k).Visible = False
            Next
            Me.DataGridView2.Columns(1).HeaderText = "名称(编号)"
            Me.DataGridView2.Columns(3).Visible = True
            Me.DataGridView2.Columns(3).Width = 100
            Me.DataGridView2.Columns(3).HeaderText = "重量"
            Me.DataGridView2.Columns(11).Visible = True
            Me.DataGridView2.Columns(11).HeaderText = "进/退/用"
            Me.DataGridView2.Columns(11).Width = 100
            Me.DataGridView2.Columns(10).Visible = True
            Me.DataGridView2.Columns(10).HeaderText = "单价(公斤/元)"
            Me.DataGridView2.Columns(10).Width = 90
            If Me.DataGridView2.Rows.Count > 0 Then
                Dim zjcl As Decimal
                Dim jlcs As Integer
                Dim JLCJDJ As Decimal
                Dim CGSZL As Decimal
                Dim CGCLTHL As Decimal
                Dim CGSCL As Decimal
                ' Uses the same code 0/1/2/3 grouping as the double-click handler, so any change
                ' to the formula must be made in both places.
                For k As Integer = 0 To Me.DataGridView2.Rows.Count - 1
                    If Me.DataGridView2.Rows(k).Cells(11).Value.ToString = "0" Then
                        zjcl = zjcl + Val(Me.DataGridView2.Rows(k).Cells(3).Value.ToString)
                        If Me.DataGridView2.Rows(k).Cells(10).Value.ToString <> "生产使用" And Me.DataGridView2.Rows(k).Cells(10).Value.ToString <> "生产删除" Then
                            jlcs += 1
                            JLCJDJ += Val(Me.DataGridView2.Rows(k).Cells(10).Value.ToString)
                        End If
                    End If
                Next
                For k As Integer = 0 To Me.DataGridView2.Rows.Count - 1
                    If Me.DataGridView2.Rows(k).Cells(11).Value.ToString = "2" Then
                        CGSZL += Val(Me.DataGridView2.Rows(k).Cells(3).Value.ToString)
                    End If
                Next
                For k As Integer = 0 To Me.DataGridView2.Rows.Count - 1
                    If Me.DataGridView2.Rows(k).Cells(11).Value.ToString = "1" Then
                        CGCLTHL += Val(Me.DataGridView2.Rows(k).Cells(3).Value.ToString)
                    End If
                Next
                For k As Integer = 0 To Me.DataGridView2.Rows.Count - 1
                    If Me.DataGridView2.Rows(k).Cells(11).Value.ToString = "3" Then
                        CGSCL += Val(Me.DataGridView2.Rows(k).Cells(3).Value.ToString)
                    End If
                Next
                Me.TextBox1.Text = Val((zjcl - CGCLTHL - CGSZL + CGSCL)) & " 公斤"
                If jlcs > 0 Then
                    Me.TextBox2.Text = Math.Round((JLCJDJ / jlcs), 2).ToString & " 元/公斤"
                Else
                    Me.TextBox2.Text = ""
                End If
                ' TextBox3 nets the code 3 weight off the code 2 weight; TextBox4 shows the code 1
                ' total alone.
                Me.TextBox3.Text = CGSZL - CGSCL & " 公斤"
                Me.TextBox4.Text = CGCLTHL & " 公斤"
            Else
                Me.TextBox1.Text = ""
                Me.TextBox2.Text = ""
                Me.TextBox3.Text = ""
                Me.TextBox4.Text = ""
            End If
        End If
        ' Err.Number stays nonzero after any skipped error, so one dialog shows its description.
        If Err.Number > 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, "错误")
    End Sub
End Class
