Imports System.Data.SqlClient

''' <summary>
''' One production order of systemscd. recordid is the order's 1-based place in "select * from systemscd" (the order
''' 生产明细 lists them in) and scdid its id; both follow the order shown. Each control is named after its column.
''' </summary>
Public Class 生产明细show
    Dim 文字列 As String() = {"bh", "mc", "fzr", "szc", "yanse", "bz", "cai1", "cai2", "cai3", "cai4", "cai5", "cai6", "cai7", "cai8", "cai9", "cai10"}
    Dim 数字列 As String() = {"time", "clnum", "cljia", "cpnum", "cpjia", "zjia", "rse", "zg", "rs", "zs"}
    ' The shares are numbers kept as text like cai1..cai10, so a slot with no share stays "" and prints blank.
    Dim 比例列 As String() = {"caibl1", "caibl2", "caibl3", "caibl4", "caibl5", "caibl6", "caibl7", "caibl8", "caibl9", "caibl10"}
    ' Every column 报表指定生产单 prints is written (text "" and number 0 when empty), since it cannot print a NULL.
    Dim 列 As String() = 文字列.Concat(比例列).Concat(数字列).Concat({"starttime", "endtime"}).ToArray
    Dim cnstr As String

    Private Function 控件(ByVal name As String) As Control
        Return Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Rights 30 and 32 (production add and delete) show the add/save and delete buttons.
    ''' </summary>
    Private Sub 生产明细show_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim configpath As String = Application.StartupPath & "\config.ini"
        If Dir(configpath) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        cnstr = "server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";"
        Dim table As New DataTable
        Dim da As New SqlDataAdapter("select * from systemclmc", cnstr)
        da.Fill(table)
        For i As Integer = 1 To 10
            For Each row As DataRow In table.Rows
                CType(控件("cai" & i), ComboBox).Items.Add(row(1).ToString)
            Next
        Next
        AxCandyButton3.Visible = 权限(30) = 1
        AxCandyButton4.Visible = 权限(30) = 1
        AxCandyButton5.Visible = 权限(32) = 1
        ' With no order at recordid (systemscd empty) the form opens empty for a new one.
        If Not 显示(recordid) Then 新建()
    End Sub

    ''' <summary>
    ''' Shows the n-th order; False leaves the form as it was when there is none.
    ''' </summary>
    Private Function 显示(ByVal n As Integer) As Boolean
        Dim table As New DataTable
        Dim da As New SqlDataAdapter("select * from systemscd", cnstr)
        da.Fill(table)
        If n < 1 Or n > table.Rows.Count Then Return False
        recordid = n
        scdid = table.Rows(n - 1)("id")
        For Each c As String In 列
            If TypeOf table.Rows(n - 1)(c) Is Date Then
                CType(控件(c), DateTimePicker).Value = table.Rows(n - 1)(c)
            Else
                控件(c).Text = table.Rows(n - 1)(c).ToString
            End If
        Next
        AxCandyButton4.Enabled = False
        AxCandyButton5.Enabled = True
        Return True
    End Function

    Private Sub 新建()
        For Each c As String In 列
            控件(c).Text = ""
        Next
        读取编号()
        bh.Text = 格式化编号("SC", 生产单编号)
        AxCandyButton4.Enabled = True
        AxCandyButton5.Enabled = False
        mc.Focus()
    End Sub

    Private Sub AxCandyButton1_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton1.ClickEvent
        If Not 显示(recordid - 1) Then MsgBox("已经是第一张生产单！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
    End Sub

    Private Sub AxCandyButton2_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton2.ClickEvent
        If Not 显示(recordid + 1) Then MsgBox("已经是最后一张生产单！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
    End Sub

    Private Sub AxCandyButton3_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton3.ClickEvent
        新建()
    End Sub

    ''' <summary>
    ''' Saves the new order. Material cost is each material's weight (clnum × share%) at its average purchase price;
    ''' the total adds the dyeing and weaving fees; the product price is the total per ton of product. Each material's
    ''' weight leaves the stock as a systemcgjc row of jclx 2 whose price column reads 生产使用.
    ''' </summary>
    Private Sub AxCandyButton4_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton4.ClickEvent
        If Len(mc.Text.Trim) = 0 Then
            MsgBox("请输入生产单名称！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            mc.Focus()
            Exit Sub
        End If
        For Each c As String In 数字列.Concat(比例列)
            If 重量价钱(控件(c).Text, 控件(c), "请输入正确的数字！") Then Exit Sub
        Next
        Dim cl As Decimal
        For i As Integer = 1 To 10
            If Len(控件("cai" & i).Text) > 0 Then cl += Val(clnum.Text) * Val(控件("caibl" & i).Text) / 100 * 采购平均价(控件("cai" & i).Text)
        Next
        cljia.Text = Math.Round(cl, 2)
        zjia.Text = Math.Round(cl + Val(rse.Text) + Val(zg.Text), 2)
        If Val(cpnum.Text) > 0 Then cpjia.Text = Math.Round(Val(zjia.Text) / Val(cpnum.Text) * 1000, 2)
        time.Text = DateDiff(DateInterval.Day, starttime.Value.Date, endtime.Value.Date)
        Dim conn As New SqlConnection(cnstr)
        Dim cmd As New SqlCommand("insert into systemscd(czy," & Join(列, ",") & ") values(@czy,@" & Join(列, ",@") & ")", conn)
        cmd.Parameters.AddWithValue("@czy", 用户帐号)
        For Each c As String In 文字列.Concat(比例列)
            cmd.Parameters.AddWithValue("@" & c, 控件(c).Text.Trim)
        Next
        For Each c As String In 数字列
            cmd.Parameters.AddWithValue("@" & c, CDec(Val(控件(c).Text)))
        Next
        cmd.Parameters.AddWithValue("@starttime", starttime.Value.Date)
        cmd.Parameters.AddWithValue("@endtime", endtime.Value.Date)
        conn.Open()
        cmd.ExecuteNonQuery()
        cmd = New SqlCommand("update systembh set scd=@scd", conn)
        cmd.Parameters.AddWithValue("@scd", 生产单编号 + 1)
        cmd.ExecuteNonQuery()
        For i As Integer = 1 To 10
            If Len(控件("cai" & i).Text) > 0 Then
                cmd = New SqlCommand("insert into systemcgjc(bh,ys,zl,time,dj,jclx) values(@bh,@ys,@zl,@time,'生产使用',2)", conn)
                cmd.Parameters.AddWithValue("@bh", bh.Text)
                cmd.Parameters.AddWithValue("@time", Now)
                cmd.Parameters.AddWithValue("@ys", 控件("cai" & i).Text)
                cmd.Parameters.AddWithValue("@zl", CDec(Val(clnum.Text) * Val(控件("caibl" & i).Text) / 100))
                cmd.ExecuteNonQuery()
            End If
        Next
        cmd = New SqlCommand("select count(*) from systemscd", conn)
        recordid = cmd.ExecuteScalar()
        conn.Close()
        writeusercz("添加生产单：" & bh.Text)
        显示(recordid)
    End Sub

    ''' <summary>
    ''' Deletes the order shown; the material weights it used come back to the stock as rows of jclx 3 (生产删除).
    ''' </summary>
    Private Sub AxCandyButton5_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton5.ClickEvent
        Dim conn As New SqlConnection(cnstr)
        Dim cmd As New SqlCommand("insert into systemcgjc(bh,ys,zl,time,dj,jclx) select bh,ys,zl,@time,'生产删除',3 from systemcgjc where bh=@bh and jclx=2", conn)
        cmd.Parameters.AddWithValue("@bh", bh.Text)
        cmd.Parameters.AddWithValue("@time", Now)
        conn.Open()
        cmd.ExecuteNonQuery()
        cmd = New SqlCommand("delete from systemscd where id=@id", conn)
        cmd.Parameters.AddWithValue("@id", scdid)
        cmd.ExecuteNonQuery()
        conn.Close()
        writeusercz("删除生产单：" & bh.Text)
        If Not 显示(recordid) AndAlso Not 显示(recordid - 1) Then 新建()
    End Sub
End Class
