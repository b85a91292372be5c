Imports System.Data.SqlClient

''' <summary>
''' Lists the production orders; the chosen one (double-click, or select and 打印) goes to 报表指定生产单 through
''' 打印记录的id.
''' </summary>
Public Class 生产单打印选择
    ''' <summary>
    ''' When config.ini is missing the form stays open with an empty grid. Otherwise the connection
    ''' string is built from the ip, db, uid and pwd keys of its [system] section, and Fill opens
    ''' and closes the connection by itself.
    ''' </summary>
    Private Sub 生产单打印选择_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";")
        Dim da As New SqlDataAdapter("select id,bh,mc,fzr,starttime,endtime from systemscd", conn)
        Dim table As New DataTable
        da.Fill(table)
        DataGridView1.DataSource = table
        ' Column 0 holds the id. It is hidden but is still what 打印 reads from Cells(0).
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).HeaderText = "编号"
        DataGridView1.Columns(2).HeaderText = "名称"
        DataGridView1.Columns(3).HeaderText = "负责人"
        DataGridView1.Columns(4).HeaderText = "开始日期"
        DataGridView1.Columns(5).HeaderText = "结束日期"
    End Sub

    ''' <summary>
    ''' The button click and a double-click on a cell both act on the grid's current row, not on the
    ''' cell that was clicked.
    ''' </summary>
    Private Sub 打印(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton1.ClickEvent, DataGridView1.CellDoubleClick
        ' With an empty grid there is no current row, so nothing opens.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        打印记录的id = DataGridView1.CurrentRow.Cells(0).Value
        Dim frm As New 报表指定生产单
        ' The report opens under the same MDI parent as this chooser, and only then does the
        ' chooser close.
        frm.MdiParent = Me.MdiParent
        frm.Show()
        Me.Close()
    End Sub
End Class
