' Lists production records from systemscd in a grid. Most columns are hidden, and only the number,
' 负责人, material, finished-goods and total-price columns are shown with Chinese headers.
' Double-clicking a data row stores that row's hidden id and its 1-based position in scdid and
' recordid. It then opens 生产明细show as an MDI child of 主程序 and closes this list. frmExisted decides
' whether the child is opened, by looking at the names of 主程序's current MDI children.
Imports System.Data
Imports System.Data.SqlClient
Public Class 生产明细
    Private Sub 生产明细_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Dim i As Integer
        Dim cmd As SqlClient.SqlCommand
        Dim conn As SqlClient.SqlConnection
        Dim strconfigfile As String = Application.StartupPath & "\config.ini"
        If Dir(strconfigfile) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
        Else
            conn = New SqlClient.SqlConnection("server=" & GetINI("system", "ip", "", strconfigfile) & ";database=" & GetINI("system", "db", "", strconfigfile) & ";uid=" & GetINI("system", "uid", "", strconfigfile) & ";pwd=" & GetINI("system", "pwd", "", strconfigfile) & ";")
            cmd = New SqlClient.SqlCommand("select * from systemscd", conn)
            da = New SqlClient.SqlDataAdapter("select * from systemscd", conn)
            dt = New DataTable
            da.Fill(dt)
            DataGridView1.DataSource = dt
            ' Column 0 stays hidden but still holds the value read as scdid when a row is
            ' double-clicked.
            DataGridView1.Columns(0).Visible = False

            DataGridView1.Columns(1).Visible = False

            ' Every column from index 4 on is hidden first, and then only 12, 14 and 39 are shown
            ' again. The table needs at least 40 columns, or Columns(39) throws.
            For i = 4 To DataGridView1.Columns.Count - 1
                DataGridView1.Columns.Item(i).Visible = False
            Next
            DataGridView1.Columns(14).Visible = True
            '成品量(公斤)

            DataGridView1.Columns(12).Visible = True
            '材料量(公斤)
            DataGridView1.Columns(39).Visible = True
            '成本（元)
            '设置标题
            DataGridView1.Columns(2).Width = 80
            DataGridView1.Columns(2).HeaderText = "编号"
            '负责人
            DataGridView1.Columns(3).HeaderText = "负责人"

            DataGridView1.Columns(12).HeaderText = "材料量(公斤)"
            DataGridView1.Columns(14).HeaderText = "成品量(公斤)"
            DataGridView1.Columns(39).HeaderText = "总价(元)"
            ' With sorting turned off, rows keep the order of the query result, so the position
            ' stored in recordid follows that order.
            DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            DataGridView1.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            DataGridView1.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            DataGridView1.Columns(12).SortMode = DataGridViewColumnSortMode.NotSortable
            DataGridView1.Columns(14).SortMode = DataGridViewColumnSortMode.NotSortable
            DataGridView1.Columns(39).SortMode = DataGridViewColumnSortMode.NotSortable
        End If
    End Sub
    ''' <summary>
    ''' When 主程序 has no MDI children, the loop does not run and the function returns False.
    ''' </summary>
    Private Function frmExisted(ByVal t As Form) As Boolean

        Dim i As Integer

        Me.Refresh()

        For i = 0 To 主程序.MdiChildren.Length - 1

            ' This returns True when an MDI child of 主程序 has the same Name as t.
            If 主程序.MdiChildren(i).Name Is t.Name Then

                Return True

            End If

        Next i

        Return False

    End Function
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim childfrm As 生产明细show
        ' Double-clicking the header row gives a RowIndex of -1, and that case is ignored.
        If e.RowIndex >= 0 Then
            scdid = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            ' The grid index starts at 0, so the third row sets recordid to 3.
            recordid = e.RowIndex + 1
            Me.Refresh()
            childfrm = New 生产明细show()

            Me.Refresh()

            If Not frmExisted(childfrm) Then
                childfrm.MdiParent = 主程序
                childfrm.Show()
                ' The list closes only after the detail form is shown; if a matching child already
                ' exists, nothing opens and this form stays open.
                Me.Close()
            End If
        End If
    End Sub

End Class
