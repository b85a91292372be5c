' Runs the MDI main window of a management system: it checks registration data, sets menu rights
' for the logged-in account and opens each feature as a child window. On load it compares the
' registration files kept under the Windows folder, fills the status bar, writes a login row to
' systemdl and applies the rights array 权限. Most menu handlers restore the open children with
' 打开非模式窗口, build a new form, and attach and show it only when frmExisted finds no open child with
' the same Name. Timer2 polls shared flags (是否注册成功, 不用弹出询问退出, 需要重新更新菜单项权限) to lock or unlock the
' menus, end the program or refresh rights. Database access builds its SQL Server connection
' string from the [system] keys of config.ini in the startup folder, read through GetINI.
Imports System.Data.SqlClient
Public Class 主程序
    ''' <summary>
    ''' Starts False for each new instance of this form, so a main form created again after re-login
    ''' runs Timer2's unlock block once more.
    ''' </summary>
    Private 注册成功检查 As Boolean = False

    Private Sub 层叠窗口CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 层叠窗口CToolStripMenuItem.Click
        ' Timer2_Tick enables the three layout items only while at least one MDI child is open and
        ' registration has succeeded, so LayoutMdi here always has windows to arrange.
        Me.Refresh()
        Me.LayoutMdi(MdiLayout.Cascade) '层叠排列

    End Sub

    Private Sub 平铺窗口PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 平铺窗口PToolStripMenuItem.Click
        Me.Refresh()
        Me.LayoutMdi(MdiLayout.TileHorizontal) '水平平铺排列

    End Sub

    Private Sub 垂直平铺SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 垂直平铺SToolStripMenuItem.Click
        Me.Refresh()
        Me.LayoutMdi(MdiLayout.TileVertical)  '垂直平铺排列

    End Sub

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        ' With 不用弹出询问退出 True nothing is asked and the close goes ahead; otherwise Cancel keeps the
        ' window open and OK ends the whole process.
        If 不用弹出询问退出 = False Then
            If MsgBox("确认退出系统吗？", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "提示") = MsgBoxResult.Cancel Then
                e.Cancel = True
            Else
                ' End stops the process at once, with no Dispose or Finalize code run, so open
                ' children get no close events of their own.
                Me.Refresh()
                End
            End If
        End If
    End Sub


    ''' <summary>
    ''' Each child-window handler keeps this order: restore children to normal size, build a new
    ''' instance, then attach and show it only if no child with the same Name is open.
    ''' </summary>
    Private Sub 客户资料KToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客户资料KToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 客户资料()
        Me.Refresh()
        ' When a matching child exists, the new instance is simply dropped and the open window is
        ' not brought forward.
        If Not frmExisted(Frm1) Then '只新建一个客户资料窗口
            Frm1.MdiParent = Me
            Frm1.Show()
        End If

    End Sub
    ''' <summary>
    ''' Matches by the Name property, not by type or instance. Because every new instance of a form
    ''' class gets the same designer Name, this allows one open child per form class. It returns
    ''' False when no children are open.
    ''' </summary>
    Private Function frmExisted(ByVal t As Form) As Boolean
        Me.Refresh()
        For i As Integer = 0 To MdiChildren.Length - 1
            If MdiChildren(i).Name Is t.Name Then Return True
        Next i
        Return False
    End Function

    Private Sub 主程序_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registration counts as valid only when all three files exist. The [reg] code in
        ' SHELLREG.dll under system must equal the one in mszc.dll under system32, and 加密 of that
        ' code must equal the code stored in SHELLO.dll.
        If (Dir(Environ("windir") & "\system\SHELLREG.dll") <> "") And (Dir(Environ("windir") & "\system32\mszc.dll") <> "") And (Dir(Environ("windir") & "\system32\SHELLO.dll") <> "") Then
            If GetINI("reg", "code", "", Environ("windir") & "\system\SHELLREG.dll") = GetINI("reg", "code", "", Environ("windir") & "\system32\mszc.dll") Then
                ' Val keeps only the leading numeric part of the stored code, so a code that
                ' starts with a non-digit reaches 加密 as 0.
                If 加密(Val(GetINI("reg", "code", "", Environ("windir") & "\system\SHELLREG.dll"))) = GetINI("reg", "code", "", Environ("windir") & "\system32\SHELLO.dll") Then
                    是否注册成功 = True
                Else
                    ' On any mismatch, every one of the three files that still exists is deleted.
                    ' The next start then finds files missing and takes the last branch.
                    If Dir(Environ("windir") & "\system32\SHELLO.dll") <> "" Then
                        Kill(Environ("windir") & "\system32\SHELLO.dll")
                    End If
                    If Dir(Environ("windir") & "\system\SHELLREG.dll") <> "" Then
                        Kill(Environ("windir") & "\system\SHELLREG.dll")
                    End If
                    If Dir(Environ("windir") & "\system32\mszc.dll") <> "" Then
                        Kill(Environ("windir") & "\system32\mszc.dll")
                    End If
                End If
            Else
                If Dir(Environ("windir") & "\system32\SHELLO.dll") <> "" Then
                    Kill(Environ("windir") & "\system32\SHELLO.dll")
                End If
                If Dir(Environ("windir") & "\system\SHELLREG.dll") <> "" Then
                    Kill(Environ("windir") & "\system\SHELLREG.dll")
                End If
                If Dir(Environ("windir") & "\system32\mszc.dll") <> "" Then
                    Kill(Environ("windir") & "\system32\mszc.dll")
                End If
            End If
        Else
            ' With any file missing, the others are removed and the registration item is shown.
            ' 是否注册成功 is not changed here, and while it is False Timer2 keeps the feature menus
            ' disabled.
            If Dir(Environ("windir") & "\system32\SHELLO.dll") <> "" Then
                Kill(Environ("windir") & "\system32\SHELLO.dll")
            End If
            If Dir(Environ("windir") & "\system\SHELLREG.dll") <> "" Then
                Kill(Environ("windir") & "\system\SHELLREG.dll")
            End If
            If Dir(Environ("windir") & "\system32\mszc.dll") <> "" Then
                Kill(Environ("windir") & "\system32\mszc.dll")
            End If
            软件注册RToolStripMenuItem.Visible = True
        End If
        ' Only the exact account name admin gets the database settings, both logs, rights editing
        ' and the backup button. 第一次打开主程序 and 更新菜单项权限 apply the same switch again.
        If 用户帐号 <> "admin" Then
            数据库连接SToolStripMenuItem.Enabled = False
            登陆日志DToolStripMenuItem.Enabled = False
            操作日志CToolStripMenuItem.Enabled = False
            权限设定QToolStripMenuItem.Enabled = False
            ToolStripButton1.Visible = False
        Else
            数据库连接SToolStripMenuItem.Enabled = True
            登陆日志DToolStripMenuItem.Enabled = True
            操作日志CToolStripMenuItem.Enabled = True
            权限设定QToolStripMenuItem.Enabled = True
            ToolStripButton1.Visible = True
        End If
        Me.Refresh()
        ' The initial value is overwritten for every DayOfWeek. The Select only maps the enum to
        ' the weekday text that status item 4 shows.
        Dim STRtoday As String = "星期日"

        ' Today 决定当天属于本周的那一天  比较是否相等  
        Select Case Date.Today.DayOfWeek
            Case DayOfWeek.Sunday
                STRtoday = "星期日"
            Case DayOfWeek.Monday
                STRtoday = "星期一"
            Case DayOfWeek.Tuesday
                STRtoday = "星期二"
            Case DayOfWeek.Wednesday
                STRtoday = "星期三"
            Case DayOfWeek.Thursday
                STRtoday = "星期四"
            Case DayOfWeek.Friday
                STRtoday = "星期五"
            Case DayOfWeek.Saturday
                STRtoday = "星期六"
        End Select


        Dim strIP As String
        Dim strhostname As String
        Dim arrIP() As System.Net.IPAddress
        strhostname = System.Net.Dns.GetHostName()
        ' GetHostAddresses can return several addresses, IPv4 and IPv6 alike. The loop below joins
        ' them with no separator, so two addresses appear run together in the status bar.
        arrIP = System.Net.Dns.GetHostAddresses(strhostname)
        strIP = ""
        For i As Integer = 0 To UBound(arrIP) Step 1
            strIP = strIP & arrIP(i).ToString
        Next
        If Len(strIP) > 7 Then
            StatusStrip1.Items(2).Text = "本机IP：" & strIP
        Else
            StatusStrip1.Items(2).Text = "本机IP：未设置"
        End If
        ' Status item 3 shows the clock; Timer1_Tick rewrites it with Now on every tick.
        StatusStrip1.Items(3).Text = Now
        StatusStrip1.Items(4).Text = STRtoday
        读取编号()
        第一次打开主程序()
    End Sub


    ''' <summary>
    ''' Runs once at the end of Load. It puts the operator name in the status bar, repeats the admin
    ''' switch, inserts a login row for the account with the current time, and then applies the
    ''' rights array.
    ''' </summary>
    Private Sub 第一次打开主程序()
        StatusStrip1.Items(1).Text = "操作员："
        ' An empty account or the literal 未知 is shown as 未知 and hides the personal-settings
        ' button.
        If Len(用户帐号) > 0 And 用户帐号 <> "未知" Then
            StatusStrip1.Items(1).Text = StatusStrip1.Items(1).Text & 用户帐号
        Else
            StatusStrip1.Items(1).Text = StatusStrip1.Items(1).Text & "未知"
            ToolStripButton3.Visible = False
        End If
        If 用户帐号 <> "admin" Then
            数据库连接SToolStripMenuItem.Enabled = False
            登陆日志DToolStripMenuItem.Enabled = False
            操作日志CToolStripMenuItem.Enabled = False
            权限设定QToolStripMenuItem.Enabled = False
            ToolStripButton1.Visible = False
        Else
            数据库连接SToolStripMenuItem.Enabled = True
            登陆日志DToolStripMenuItem.Enabled = True
            操作日志CToolStripMenuItem.Enabled = True
            权限设定QToolStripMenuItem.Enabled = True
            ToolStripButton1.Visible = True
        End If
        Me.Refresh()
        Dim strFilePath As String
        strFilePath = System.Windows.Forms.Application.StartupPath() & "\config.ini"
        ' Without config.ini, no login row is written and 更新菜单项权限 is skipped, so the menus stay as
        ' Load and Timer2 leave them.
        If Dir(strFilePath, FileAttribute.Normal) = "" Then
            Call MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
        Else
            ' The connection string is built from the ip, db, uid and pwd keys of the [system]
            ' section. 生产明细SToolStripMenuItem_Click and the backup handler build it the same way.
            Dim cn As New SqlConnection("server=" & GetINI("system", "ip", "", strFilePath) & ";database=" & GetINI("system", "db", "", strFilePath) & ";uid=" & GetINI("system", "uid", "", strFilePath) & ";pwd=" & GetINI("system", "pwd", "", strFilePath) & ";")
            Dim sqlstr1 As String
            sqlstr1 = "INSERT INTO systemdl(username,time) VALUES(@username,@time)"
            Dim cmd As New SqlCommand(sqlstr1, cn)
            cmd.Parameters.AddWithValue("@username", 用户帐号)
            ' The time column receives Now as culture-formatted text, not as a date value.
            cmd.Parameters.AddWithValue("@time", CStr(Now))
            ' Nothing catches errors here: a failed Open or insert raises out of the Load handler,
            ' and the rights are not applied.
            cn.Open()

            cmd.ExecuteNonQuery()
            cn.Close()
            更新菜单项权限()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only the time text changes; the weekday in item 4 is set once in Load and is not updated
        ' at midnight.
        StatusStrip1.Items(3).Text = Now
    End Sub

    Private Sub 加工商资料JToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 加工商资料JToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 加工商资料()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If

    End Sub

    ''' <summary>
    ''' Also sets 何种方式关闭数据连接设置窗口 to 1, even when a window is already open and no new one is shown.
    ''' </summary>
    Private Sub 数据库连接SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数据库连接SToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 数据库设置()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
        何种方式关闭数据连接设置窗口 = 1
    End Sub

    Private Sub 帐号管理ZToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帐号管理ZToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 帐号管理()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 部门设置BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 部门设置BToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 部门设置()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 仓库ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 仓库ToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 仓库管理()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 颜色YToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 颜色YToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 颜色()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If

    End Sub

    Private Sub 登陆日志DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 登陆日志DToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 登陆日志()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 操作日志CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 操作日志CToolStripMenuItem.Click
        ' Unlike most handlers, this one, About and the report handlers skip 打开非模式窗口, so a
        ' maximized child stays maximized.
        Me.Refresh()
        Dim Frm1 = New 操作日志()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 内容CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 内容CToolStripMenuItem.Click
        ' Expects the help file in the startup folder and opens it in the help viewer hh.exe, the
        ' program Windows opens .chm files with (Mono hands no document to a viewer by itself).
        Process.Start("hh.exe", """" & Application.StartupPath & "\" & "zbcchm.chm""")
    End Sub

    Private Sub 关于AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于AToolStripMenuItem.Click
        Me.Refresh()
        ' About also opens as an MDI child, not as a dialog, so it follows the one-per-Name rule.
        Dim Frm1 = New 关于()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Refresh()
        Dim Frm1 = New 个人设置()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 采购进仓CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 采购进仓CToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        ' Purchase-in, purchase-return, out-of-warehouse and return windows all use the shared
        ' one-instance pattern; only the form class differs.
        Dim Frm1 = New 采购进仓()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If

    End Sub

    Private Sub 采购退货TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 采购退货TToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 采购退货()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 出仓AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 出仓AToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 出仓()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If

    End Sub

    Private Sub 退货BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退货BToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 退货()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If

    End Sub

    Private Sub 全部关闭AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全部关闭AToolStripMenuItem.Click
        ' MdiChildren returns an array, so closing children while looping does not disturb the
        ' loop. A child that cancels its own closing stays open.
        Dim frm As Form
        For Each frm In MdiChildren
            frm.Close()
        Next

    End Sub

    Private Sub 权限设定QToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 权限设定QToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 权限设定()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If

    End Sub

    Private Sub 退出XToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出XToolStripMenuItem.Click
        ' Unlike OnClosing, choosing Cancel here just returns. With the flag True the process ends
        ' without asking, and Timer2 relies on that path.
        If 不用弹出询问退出 = False Then
            Me.Refresh()
            If MsgBox("确认退出系统吗？", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "提示") = MsgBoxResult.Ok Then
                End
            End If
        Else
            End
        End If
    End Sub

    Private Sub 重新登陆NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重新登陆NToolStripMenuItem.Click
        ' Children are closed before the main form is hidden, so none stay attached to the hidden
        ' parent.
        Dim frm As Form
        For Each frm In MdiChildren
            frm.Close()
        Next
        ' Setting a My.Forms default instance to Nothing disposes it, so the next use of 权限设定
        ' builds a fresh form for the new account.
        My.Forms.权限设定 = Nothing
        ' The main form is only hidden, not closed. The login form disposes it and shows a new one
        ' for the next account.
        Me.Hide()
        My.Forms.软件登陆.Show()
    End Sub

    ''' <summary>
    ''' Polls the shared state on every tick. The child count drives the Window menu, 是否注册成功 locks
    ''' or unlocks all features, 不用弹出询问退出 triggers exit, and 需要重新更新菜单项权限 requests a rights refresh.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim Count As Integer
        ' Count ends equal to MdiChildren.Length; only whether it is zero is used.
        For Each frm As Object In MdiChildren
            Count = Count + 1
        Next
        ' Close All, ToolStripMenuItem5 and the layout items follow the child count on every tick.
        ' When unregistered, the block below then disables the layout items and Close All again.
        If Count = 0 Then
            全部关闭AToolStripMenuItem.Visible = False
            ToolStripMenuItem5.Visible = False
            层叠窗口CToolStripMenuItem.Enabled = False
            平铺窗口PToolStripMenuItem.Enabled = False
            垂直平铺SToolStripMenuItem.Enabled = False
        Else
            全部关闭AToolStripMenuItem.Visible = True
            ToolStripMenuItem5.Visible = True
            层叠窗口CToolStripMenuItem.Enabled = True
            平铺窗口PToolStripMenuItem.Enabled = True
            垂直平铺SToolStripMenuItem.Enabled = True
        End If
        ' While unregistered, this block runs on every tick, so features stay disabled even if
        ' another form enables one. The registration item is made visible so the user can
        ' register.
        If 是否注册成功 = False Then
            客户资料KToolStripMenuItem.Enabled = False
            加工商资料JToolStripMenuItem.Enabled = False
            供应商资料ToolStripMenuItem.Enabled = False
            仓库ToolStripMenuItem.Enabled = False
            颜色YToolStripMenuItem.Enabled = False
            材料分类LToolStripMenuItem.Enabled = False
            布料名称BToolStripMenuItem.Enabled = False
            重新登陆NToolStripMenuItem.Enabled = False
            采购进仓CToolStripMenuItem.Enabled = False
            采购退货TToolStripMenuItem.Enabled = False
            出仓AToolStripMenuItem.Enabled = False
            退货BToolStripMenuItem.Enabled = False
            生产明细SToolStripMenuItem.Enabled = False
            库存KToolStripMenuItem.Enabled = False
            采购进仓报表CToolStripMenuItem.Enabled = False
            采购退货报表TToolStripMenuItem.Enabled = False
            出仓报表AToolStripMenuItem.Enabled = False
            退货报表BToolStripMenuItem.Enabled = False
            生产单报表SToolStripMenuItem.Enabled = False
            指定生产单报表ZToolStripMenuItem.Enabled = False
            材料库存报表LToolStripMenuItem.Enabled = False
            成品库存报表PToolStripMenuItem.Enabled = False
            加工商报表JToolStripMenuItem.Enabled = False
            供应商报表GToolStripMenuItem.Enabled = False
            客户报表KToolStripMenuItem.Enabled = False
            颜色报表YToolStripMenuItem.Enabled = False
            布料报表BToolStripMenuItem.Enabled = False
            材料报表MToolStripMenuItem.Enabled = False
            数据库连接SToolStripMenuItem.Enabled = False
            部门设置BToolStripMenuItem.Enabled = False
            帐号管理ZToolStripMenuItem.Enabled = False
            权限设定QToolStripMenuItem.Enabled = False
            登陆日志DToolStripMenuItem.Enabled = False
            操作日志CToolStripMenuItem.Enabled = False
            ToolStripButton3.Enabled = False
            ToolStripButton1.Enabled = False
            ToolStripButton2.Enabled = False
            打印PToolStripButton.Enabled = False
            层叠窗口CToolStripMenuItem.Enabled = False
            平铺窗口PToolStripMenuItem.Enabled = False
            垂直平铺SToolStripMenuItem.Enabled = False
            全部关闭AToolStripMenuItem.Enabled = False
            内容CToolStripMenuItem.Enabled = False
            关于AToolStripMenuItem.Enabled = False
            软件注册RToolStripMenuItem.Visible = True
        Else
            ' 注册成功检查 makes this enabling block run once per instance of this form. It ends by
            ' applying the account's rights again; later ticks leave menu state to 更新菜单项权限.
            If 注册成功检查 = False Then
                注册成功检查 = True
                客户资料KToolStripMenuItem.Enabled = True
                加工商资料JToolStripMenuItem.Enabled = True
                供应商资料ToolStripMenuItem.Enabled = True
                仓库ToolStripMenuItem.Enabled = True
                颜色YToolStripMenuItem.Enabled = True
                材料分类LToolStripMenuItem.Enabled = True
                布料名称BToolStripMenuItem.Enabled = True
                重新登陆NToolStripMenuItem.Enabled = True
                采购进仓CToolStripMenuItem.Enabled = True
                采购退货TToolStripMenuItem.Enabled = True
                出仓AToolStripMenuItem.Enabled = True
                退货BToolStripMenuItem.Enabled = True
                生产明细SToolStripMenuItem.Enabled = True
                库存KToolStripMenuItem.Enabled = True
                采购进仓报表CToolStripMenuItem.Enabled = True
                采购退货报表TToolStripMenuItem.Enabled = True
                出仓报表AToolStripMenuItem.Enabled = True
                退货报表BToolStripMenuItem.Enabled = True
                生产单报表SToolStripMenuItem.Enabled = True
                指定生产单报表ZToolStripMenuItem.Enabled = True
                材料库存报表LToolStripMenuItem.Enabled = True
                成品库存报表PToolStripMenuItem.Enabled = True
                加工商报表JToolStripMenuItem.Enabled = True
                供应商报表GToolStripMenuItem.Enabled = True
                客户报表KToolStripMenuItem.Enabled = True
                颜色报表YToolStripMenuItem.Enabled = True
                布料报表BToolStripMenuItem.Enabled = True
                材料报表MToolStripMenuItem.Enabled = True
                数据库连接SToolStripMenuItem.Enabled = True
                部门设置BToolStripMenuItem.Enabled = True
                帐号管理ZToolStripMenuItem.Enabled = True
                权限设定QToolStripMenuItem.Enabled = True
                登陆日志DToolStripMenuItem.Enabled = True
                操作日志CToolStripMenuItem.Enabled = True
                ToolStripButton3.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                打印PToolStripButton.Enabled = True
                层叠窗口CToolStripMenuItem.Enabled = True
                平铺窗口PToolStripMenuItem.Enabled = True
                垂直平铺SToolStripMenuItem.Enabled = True
                全部关闭AToolStripMenuItem.Enabled = True
                内容CToolStripMenuItem.Enabled = True
                关于AToolStripMenuItem.Enabled = True
                软件注册RToolStripMenuItem.Visible = False
                修改系统信息XToolStripMenuItem.Visible = True
                ' After registration the window title becomes the [product] name stored in
                ' SHELLO.dll, when that file exists and the value is non-empty; otherwise the
                ' designer title stays.
                If Dir(Environ("windir") & "\system32\SHELLO.dll") <> "" Then
                    If Len(GetINI("product", "name", "", Environ("windir") & "\system32\SHELLO.dll")) > 0 Then
                        Me.Text = GetINI("product", "name", "", Environ("windir") & "\system32\SHELLO.dll")
                    End If
                End If
                更新菜单项权限()
            End If
        End If
        ' The exit handler reads neither of its arguments, so passing e twice is harmless. With
        ' this flag True it ends the process without a prompt.
        If 不用弹出询问退出 = True Then
            退出XToolStripMenuItem_Click_1(e, e)
        End If
        ' The flag is cleared before the call, so one request leads to exactly one refresh.
        If 需要重新更新菜单项权限 = True Then
            需要重新更新菜单项权限 = False
            更新菜单项权限()
        End If
    End Sub

    ''' <summary>
    ''' Applies the rights array 权限 to the menus. It acts only when 需要重新更新菜单项权限帐号 is empty or names
    ''' the logged-in account. For a named account it first takes 权限设置 into 权限, so rights edited for
    ''' the current user take effect at once, while edits for another account change nothing here.
    ''' </summary>
    Private Sub 更新菜单项权限()
        If (需要重新更新菜单项权限帐号 = 用户帐号) Or Len(需要重新更新菜单项权限帐号) = 0 Then
            If Len(需要重新更新菜单项权限帐号) <> 0 Then
                权限 = 权限设置
            End If
            ' The admin switch is applied again here, so a rights refresh cannot enable admin-only
            ' items for other accounts.
            If 用户帐号 <> "admin" Then
                数据库连接SToolStripMenuItem.Enabled = False
                登陆日志DToolStripMenuItem.Enabled = False
                操作日志CToolStripMenuItem.Enabled = False
                权限设定QToolStripMenuItem.Enabled = False
                ToolStripButton1.Visible = False
            Else
                数据库连接SToolStripMenuItem.Enabled = True
                登陆日志DToolStripMenuItem.Enabled = True
                操作日志CToolStripMenuItem.Enabled = True
                权限设定QToolStripMenuItem.Enabled = True
                ToolStripButton1.Visible = True
            End If
            ' Each test reads one index of 权限: 0 disables the listed items and any other value
            ' enables them. One index often covers both a data window and its report.
            If 权限(37) = 0 Then
                部门设置BToolStripMenuItem.Enabled = False
            Else
                部门设置BToolStripMenuItem.Enabled = True
            End If
            If 权限(33) = 0 Then
                帐号管理ZToolStripMenuItem.Enabled = False
            Else
                帐号管理ZToolStripMenuItem.Enabled = True
            End If
            If 权限(1) = 0 Then
                加工商资料JToolStripMenuItem.Enabled = False
                供应商资料ToolStripMenuItem.Enabled = False
                加工商报表JToolStripMenuItem.Enabled = False
                供应商报表GToolStripMenuItem.Enabled = False
            Else
                加工商资料JToolStripMenuItem.Enabled = True
                供应商资料ToolStripMenuItem.Enabled = True
                加工商报表JToolStripMenuItem.Enabled = True
                供应商报表GToolStripMenuItem.Enabled = True
            End If
            If 权限(5) = 0 Then
                客户资料KToolStripMenuItem.Enabled = False
                客户报表KToolStripMenuItem.Enabled = False
            Else
                客户资料KToolStripMenuItem.Enabled = True
                客户报表KToolStripMenuItem.Enabled = True
            End If
            If 权限(9) = 0 Then
                仓库ToolStripMenuItem.Enabled = False
            Else
                仓库ToolStripMenuItem.Enabled = True
            End If
            If 权限(29) = 0 Then
                生产明细SToolStripMenuItem.Enabled = False
                生产单报表SToolStripMenuItem.Enabled = False
                指定生产单报表ZToolStripMenuItem.Enabled = False
                成品库存报表PToolStripMenuItem.Enabled = False
                库存KToolStripMenuItem.Enabled = False
            Else
                生产明细SToolStripMenuItem.Enabled = True
                生产单报表SToolStripMenuItem.Enabled = True
                指定生产单报表ZToolStripMenuItem.Enabled = True
                成品库存报表PToolStripMenuItem.Enabled = True
                库存KToolStripMenuItem.Enabled = True
            End If
            If 权限(17) = 0 Then
                采购进仓CToolStripMenuItem.Enabled = False
                采购进仓报表CToolStripMenuItem.Enabled = False
            Else
                采购进仓CToolStripMenuItem.Enabled = True
                采购进仓报表CToolStripMenuItem.Enabled = True
            End If
            If 权限(21) = 0 Then
                采购退货TToolStripMenuItem.Enabled = False
                采购退货报表TToolStripMenuItem.Enabled = False
            Else
                采购退货TToolStripMenuItem.Enabled = True
                采购退货报表TToolStripMenuItem.Enabled = True
            End If
            If 权限(25) = 0 Then
                出仓AToolStripMenuItem.Enabled = False
                退货BToolStripMenuItem.Enabled = False
                出仓报表AToolStripMenuItem.Enabled = False
                退货报表BToolStripMenuItem.Enabled = False
            Else
                出仓AToolStripMenuItem.Enabled = True
                退货BToolStripMenuItem.Enabled = True
                出仓报表AToolStripMenuItem.Enabled = True
                退货报表BToolStripMenuItem.Enabled = True
            End If
            If 权限(13) = 0 Then
                颜色YToolStripMenuItem.Enabled = False
                材料分类LToolStripMenuItem.Enabled = False
                布料名称BToolStripMenuItem.Enabled = False
                材料库存报表LToolStripMenuItem.Enabled = False
                颜色报表YToolStripMenuItem.Enabled = False
                布料报表BToolStripMenuItem.Enabled = False
                材料报表MToolStripMenuItem.Enabled = False
            Else
                颜色YToolStripMenuItem.Enabled = True
                材料报表MToolStripMenuItem.Enabled = True
                颜色报表YToolStripMenuItem.Enabled = True
                布料报表BToolStripMenuItem.Enabled = True
                材料分类LToolStripMenuItem.Enabled = True
                布料名称BToolStripMenuItem.Enabled = True
                材料库存报表LToolStripMenuItem.Enabled = True
            End If
            ' A parent menu stays enabled if any index it covers is non-zero. For example, with
            ' 权限(1)=0 and 权限(5)=1 the sum is 1, so ToolStripMenuItem1 stays enabled.
            If (权限(1) + 权限(5)) = 0 Then
                ToolStripMenuItem1.Enabled = False
            Else
                ToolStripMenuItem1.Enabled = True
            End If
            If (权限(9) + 权限(13)) = 0 Then
                ToolStripSeparator1.Enabled = False
            Else
                ToolStripSeparator1.Enabled = True
            End If
            If (权限(17) + 权限(21)) = 0 Then
                ToolStripMenuItem2.Enabled = False
            Else
                ToolStripMenuItem2.Enabled = True
            End If
            If (权限(25) + 权限(29)) = 0 Then
                ToolStripMenuItem2.Enabled = False
            Else
                ToolStripMenuItem2.Enabled = True
            End If
            If 权限(25) = 0 Then
                ToolStripMenuItem7.Enabled = False
            Else
                ToolStripMenuItem7.Enabled = True
            End If
            If 权限(29) = 0 Then
                ToolStripMenuItem3.Enabled = False
                ToolStripMenuItem7.Enabled = False
            Else
                ToolStripMenuItem3.Enabled = True
                ToolStripMenuItem7.Enabled = True
            End If
            If 权限(13) + 权限(29) = 0 Then
                ToolStripMenuItem9.Enabled = False
            Else
                ToolStripMenuItem9.Enabled = True
            End If
            If 权限(13) + 权限(29) = 0 Then
                ToolStripMenuItem8.Enabled = False
            Else
                ToolStripMenuItem8.Enabled = True
            End If
            If 权限(13) + 权限(5) + 权限(1) = 0 Then
                ToolStripMenuItem8.Enabled = False
            Else
                ToolStripMenuItem8.Enabled = True
            End If
            If 权限(13) + 权限(29) + 权限(1) + 权限(5) = 0 Then
                ToolStripMenuItem9.Enabled = False
            Else
                ToolStripMenuItem9.Enabled = True
            End If
        End If
    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 供应商资料ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 供应商资料ToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 供应商资料()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub
    ''' <summary>
    ''' Every open child is returned to normal size before another window opens.
    ''' </summary>
    Private Sub 打开非模式窗口()
        Dim frm2 As Form
        For Each frm2 In MdiChildren
            ' Minimized children are reset too, since every state other than Normal is set back to
            ' Normal.
            If frm2.WindowState <> FormWindowState.Normal Then
                frm2.WindowState = FormWindowState.Normal
            End If
        Next
    End Sub
    Private Sub 材料分类LToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 材料分类LToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 材料分类()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Picks one of two forms by counting the rows of systemscd: no rows opens 生产明细show, and one or
    ''' more opens 生产明细. Without config.ini nothing opens.
    ''' </summary>
    Private Sub 生产明细SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 生产明细SToolStripMenuItem.Click
        打开非模式窗口()
        On Error Resume Next
        Dim strFilePath As String
        strFilePath = System.Windows.Forms.Application.StartupPath() & "\config.ini"
        If Dir(strFilePath, FileAttribute.Normal) = "" Then
            Call MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
        Else
            Dim cn As New SqlConnection("server=" & GetINI("system", "ip", "", strFilePath) & ";database=" & GetINI("system", "db", "", strFilePath) & ";uid=" & GetINI("system", "uid", "", strFilePath) & ";pwd=" & GetINI("system", "pwd", "", strFilePath) & ";")
            Dim cmd As New SqlCommand("select * from systemscd", cn)
            Dim reader As SqlDataReader
            Dim I As Integer
            cn.Open()
            reader = cmd.ExecuteReader
            I = 0
            ' A failed query leaves reader Nothing; Resume Next would re-enter the loop for ever.
            While Err.Number = 0 AndAlso reader.Read
                I = I + 1
            End While
            ' The reader is closed only when no error occurred, because after a failed
            ' ExecuteReader it is Nothing.
            If Err.Number = 0 Then reader.Close()
            cn.Close()
            If Err.Number <> 0 Then
                Call MsgBox(Err.Description, MsgBoxStyle.Critical, "错误")
            End If
            If I = 0 Then
                Me.Refresh()
                ' Both branches keep the one-instance check, but each tests its own form Name, so
                ' 生产明细show and 生产明细 can be open together.
                Dim Frm1 = New 生产明细show()
                Me.Refresh()
                If Not frmExisted(Frm1) Then '只新建一个窗体
                    Frm1.MdiParent = Me
                    Frm1.Show()
                End If
            Else
                Me.Refresh()
                Dim Frm1 = New 生产明细()
                Me.Refresh()
                If Not frmExisted(Frm1) Then '只新建一个窗体
                    Frm1.MdiParent = Me
                    Frm1.Show()
                End If
            End If

        End If
    End Sub

    Private Sub 材料ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 材料ToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 库存材料()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 成品ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 成品ToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        ' The material and finished-goods stock windows open as ordinary children through the same
        ' pattern.
        Dim Frm1 = New 库存成品()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 布料名称BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 布料名称BToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 布料分类()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub
    Private Sub 指定生产单报表ZToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 指定生产单报表ZToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 生产单打印选择()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    Private Sub 生产单报表SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 生产单报表SToolStripMenuItem.Click
        Me.Refresh()
        ' Report windows get WindowState set before Show, so they open maximized inside the MDI
        ' area.
        Dim Frm1 = New 报表所有生产单()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Shell starts the Windows Date and Time control-panel applet through rundll32 and returns
        ' without waiting for it.
        Shell("rundll32.exe shell32.dll,Control_RunDLL timedate.cpl,,0")
    End Sub

    Private Sub 打印PToolStripButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripButton.Click
        ' This button starts Notepad; Process.Start returns as soon as the program is launched.
        Process.Start("notepad.exe")
    End Sub

    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 个人设置()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Asks for a drive and a file name, shows 数据库备份 while BACKUP DATABASE runs, and then reports
    ''' the path. BACKUP writes on the SQL Server machine, so the drive given is the server's drive.
    ''' </summary>
    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If MsgBox("此操作的时间根据数据库大小有关，操作过程中请耐心等待！(将以日期格式备份至服务器)", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "提示") = MsgBoxResult.Ok Then
            ' On Error Resume Next covers the whole backup. A failure skips on through the
            ' remaining steps, and the final Err check shows its description instead of the
            ' success message.
            On Error Resume Next
            Dim strFilePath As String
            strFilePath = System.Windows.Forms.Application.StartupPath() & "\config.ini"
            If Dir(strFilePath, FileAttribute.Normal) = "" Then
                Call MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Else
                Dim dizhi As String
                dizhi = InputBox("请输入盘符，如 C: (默认为C盘)", "选择盘符", "c:")
                ' An empty drive or name, including Cancel, which returns an empty string, stops
                ' before any form or connection is created.
                If Len(dizhi) = 0 Then Exit Sub
                Dim wenjian As String
                wenjian = InputBox("请输入文件名", "选择盘符")
                If Len(wenjian) = 0 Then Exit Sub
                Dim strFileName, strFileName1, strBackup As String
                Dim frm As New 数据库备份()
                ' The child is shown before the blocking ExecuteNonQuery, and Me.Refresh paints
                ' it, so it is visible while the backup holds the UI thread.
                Me.Refresh()
                If Not frmExisted(frm) Then  '只新建一个窗体
                    frm.MdiParent = Me
                    frm.Show()
                End If
                Me.Refresh()
                Dim cn As New SqlConnection("server=" & GetINI("system", "ip", "", strFilePath) & ";database=" & GetINI("system", "db", "", strFilePath) & ";uid=" & GetINI("system", "uid", "", strFilePath) & ";pwd=" & GetINI("system", "pwd", "", strFilePath) & ";")
                ' '-', '/', ' ' and ':' are removed from the current date-time text, which follows
                ' the culture format. A file name "bak" with time text yyyy-MM-dd HH:mm:ss and
                ' drive "c:" gives c:\bakyyyyMMddHHmmss. Any other separators stay in the name.
                strFileName1 = "\" & wenjian & Replace(Now(), "-", "", 1)
                strFileName1 = Replace(strFileName1, "/", "", 1)
                strFileName1 = Replace(strFileName1, " ", "", 1)
                strFileName1 = Replace(strFileName1, ":", "", 1)
                strFileName = dizhi & strFileName1
                ' The database name is taken directly from the db key of config.ini; only the disk
                ' path goes in as the @disk parameter.
                strBackup = "backup database " & GetINI("system", "db", "", strFilePath) & " to disk=@disk"
                Dim cm As New SqlCommand(strBackup, cn)
                cm.Parameters.AddWithValue("@disk", strFileName)
                cn.Open()
                cm.ExecuteNonQuery()
                cn.Close()
                cn.Dispose()
                frm.Dispose()
                frm.Close()
                ' Success is reported only when no error was raised anywhere in the block.
                If Err.Number = 0 Then Call MsgBox("数据库备份到 " & strFileName & " 成功", MsgBoxStyle.Information, "提示")
            End If
            If Err.Number > 0 Then Call MsgBox(Err.Description)
        End If
    End Sub

    Private Sub 采购进仓报表CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 采购进仓报表CToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 报表采购进仓()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            ' Every report handler from here on repeats this maximized one-instance pattern with
            ' its own report form.
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 采购退货报表TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 采购退货报表TToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 报表采购退货()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 出仓报表AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 出仓报表AToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 报表出仓()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 退货报表BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退货报表BToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 退货的报表()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 材料库存报表LToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 材料库存报表LToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 材料库存的报表()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 成品库存报表PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 成品库存报表PToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 生产库存的报表()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 材料报表MToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 材料报表MToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 材料的报表()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 加工商报表JToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 加工商报表JToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 加工商的报表()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Supplier and processor reports both depend on 权限(1), so they are enabled and disabled
    ''' together.
    ''' </summary>
    Private Sub 供应商报表GToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 供应商报表GToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 供应商的报表()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 客户报表KToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客户报表KToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 客户的报表()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 颜色报表YToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 颜色报表YToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 颜色的报表()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub

    Private Sub 布料报表BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 布料报表BToolStripMenuItem.Click
        Me.Refresh()
        Dim Frm1 = New 布料的报表()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.WindowState = FormWindowState.Maximized
            Frm1.Show()
        End If
    End Sub
    ''' <summary>
    ''' Reachable only while the registration item is visible: after a failed check in Load, or on
    ''' every Timer2 tick while 是否注册成功 is False.
    ''' </summary>
    Private Sub 软件注册RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 软件注册RToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 软件注册()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub

    ''' <summary>
    ''' This item is made visible only by Timer2's one-time unlock block after registration
    ''' succeeds.
    ''' </summary>
    Private Sub 修改系统信息XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改系统信息XToolStripMenuItem.Click
        打开非模式窗口()
        '---------遍历所有窗体并设为“正常”状态
        Me.Refresh()
        Dim Frm1 = New 修改系统信息()
        Me.Refresh()
        If Not frmExisted(Frm1) Then '只新建一个窗体
            Frm1.MdiParent = Me
            Frm1.Show()
        End If
    End Sub
End Class
