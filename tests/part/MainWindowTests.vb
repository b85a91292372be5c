''' <summary>The main window's own commands, with the account and Timer2 set as a registered admin's would be.</summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Each test gets its own main window with full rights. Timer2 is disabled before Show so it
    ''' raises no Tick during the test, and DoEvents lets the load and show handlers finish.
    ''' </summary>
    Private Shared Function OpenMain() As 主程序
        AllRights()
        需要重新更新菜单项权限帐号 = ""
        Dim main As New 主程序
        main.Timer2.Enabled = False
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    <Fact>
    Public Sub the_backup_goes_through_the_server_to_the_drive_and_name_given_and_reports_the_path()
        Dim main = OpenMain()
        ' The two inputs answer the drive and file-name prompts. The second message must report
        ' c:\maintest followed by a non-empty suffix with no slashes or spaces.
        Dim shown = Answering(Sub() main.ToolStripButton1.PerformClick(), inputs:={"c:", "maintest"})
        Assert.Equal(2, shown.Count)
        Assert.Matches("^数据库备份到 c:\\maintest[^/\s]+ 成功$", shown(1))
        Assert.Empty(main.MdiChildren)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub the_launchers_start_notepad_the_clock_panel_and_the_help_viewer_with_the_help_file()
        Dim log = "/tmp/stubs.log"
        ' Lines already in the log are counted and skipped, so only this test's launches are
        ' checked.
        Dim before = If(IO.File.Exists(log), IO.File.ReadAllLines(log).Length, 0)
        Dim main = OpenMain()
        main.打印PToolStripButton.PerformClick()
        main.ToolStripButton2.PerformClick()
        main.内容CToolStripMenuItem.PerformClick()
        ' The launched commands write to the log on their own. It is polled every 100 ms for up to
        ' 3 seconds until three new lines appear.
        Dim until = Now.AddSeconds(3)
        Do While Now < until AndAlso (Not IO.File.Exists(log) OrElse IO.File.ReadAllLines(log).Length < before + 3)
            Threading.Thread.Sleep(100)
        Loop
        Dim lines = String.Join(vbLf, IO.File.ReadAllLines(log).Skip(before))
        Assert.Contains("notepad.exe", lines)
        Assert.Contains("rundll32.exe shell32.dll,Control_RunDLL timedate.cpl,,0", lines)
        Assert.Contains("hh.exe " & Application.StartupPath & "\zbcchm.chm", lines)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub ctrl_c_in_a_child_windows_text_box_opens_no_window()
        Dim main = OpenMain()
        main.部门设置BToolStripMenuItem.PerformClick()
        Dim box = main.MdiChildren.Single().Controls.Find("TextBox4", True)(0)
        ' Sends Ctrl+C through ProcessCmdKey with a WM_KEYDOWN message for C and keyData Control
        ' Or C. The child count must stay at one.
        box.GetType().GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {Message.Create(box.Handle, &H100, New IntPtr(Keys.C), IntPtr.Zero), Keys.Control Or Keys.C})
        Assert.Single(main.MdiChildren)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub 生产明细_reports_a_failed_query_and_goes_on()
        Dim main = OpenMain()
        ' The 生产明细show it then opens fails to load as well; Mono hands that to Application.ThreadException.
        Dim failedLoad As Threading.ThreadExceptionEventHandler = Sub(o, e) Return
        AddHandler Application.ThreadException, failedLoad
        ' Renaming the table makes the menu's query fail. Finally restores the name and removes
        ' the handler even if the assertion fails.
        Sql("alter table systemscd rename to systemscd_away")
        Try
            Assert.Contains("systemscd", Answering(Sub() main.生产明细SToolStripMenuItem.PerformClick())(0))
        Finally
            Sql("alter table systemscd_away rename to systemscd")
            RemoveHandler Application.ThreadException, failedLoad
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub close_all_closes_every_child_and_exit_stays_when_cancelled()
        Dim main = OpenMain()
        main.颜色YToolStripMenuItem.PerformClick()
        main.部门设置BToolStripMenuItem.PerformClick()
        ' Opening 颜色 a second time adds no window, so only two children are counted.
        main.颜色YToolStripMenuItem.PerformClick()
        Assert.Equal(2, main.MdiChildren.Length)
        main.层叠窗口CToolStripMenuItem.PerformClick()
        main.全部关闭AToolStripMenuItem.PerformClick()
        Assert.Empty(main.MdiChildren)
        ' Cancel answers the exit confirmation, so the window must stay visible.
        Assert.Equal({"确认退出系统吗？"}, Answering(Sub() main.退出XToolStripMenuItem.PerformClick(), DialogResult.Cancel))
        Assert.True(main.Visible)
        main.Dispose()
    End Sub
End Class
