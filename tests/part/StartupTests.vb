''' <summary>
''' Exercises login, registration and the main window's menus, with windir pointed at an empty
''' temporary folder for each test. The tests show that refused keys write nothing under that folder
''' and that the system information form writes into its system32. No constructor here calls
''' AllRights, so each test sets the account globals it needs. The default main form from
''' My.MyProject.Forms is shared between tests.
''' </summary>
Public Class StartupTests
    ' The licence files are looked for under windir: an empty folder keeps the program unregistered.
    Private ReadOnly windir As String = IO.Path.Combine(IO.Path.GetTempPath(), "startup-tests-windir")

    Public Sub New()
        ' xUnit builds a new instance per test, so the folder is emptied and its system and
        ' system32 subfolders are recreated before each one.
        If IO.Directory.Exists(windir) Then IO.Directory.Delete(windir, True)
        IO.Directory.CreateDirectory(windir & "/system")
        IO.Directory.CreateDirectory(windir & "/system32")
        Environment.SetEnvironmentVariable("windir", windir)
    End Sub

    Private Shared Function LogIn(ByVal account As String, ByVal password As String) As List(Of String)
        Dim form = Open(Of 软件登陆)()
        form.TextBox1.Text = account
        form.TextBox2.Text = password
        ' Returns the messages the click shows; an empty list means the login went through.
        Return Answering(Sub() form.AxCandyButton1.PerformClick())
    End Function

    <Fact>
    Public Sub the_admin_reaches_the_main_window_with_a_login_row_and_a_second_login_shows_the_new_account()
        Dim rows = CInt(Sql("select count(*) from systemdl where username=@p0", "admin"))
        Assert.Empty(LogIn("admin", "admin"))
        Dim main = 管理系统.My.MyProject.Forms.主程序
        Assert.True(main.Visible)
        Assert.Equal("操作员：admin", main.StatusStrip1.Items(1).Text)
        ' Each successful login adds one systemdl row for the account.
        Assert.Equal(rows + 1, CInt(Sql("select count(*) from systemdl where username=@p0", "admin")))
        Assert.Equal(1, 帐号类型)

        ' Inserted only when absent, so repeated runs reuse the same clerk.
        If CInt(Sql("select count(*) from systemuser where 用户帐号=@p0", "startup_clerk")) = 0 Then
            Sql("insert into systemuser(用户帐号,password,leixing) values(@p0,@p1,0)", "startup_clerk", "c")
        End If
        Assert.Empty(LogIn("startup_clerk", "c"))
        ' The second login hides the first main window. The default instance then returns the
        ' window opened for the clerk.
        Assert.False(main.Visible)
        main = 管理系统.My.MyProject.Forms.主程序
        Assert.Equal("操作员：startup_clerk", main.StatusStrip1.Items(1).Text)
        Assert.Equal(0, 权限(13))
        管理系统.My.MyProject.Forms.主程序 = Nothing
    End Sub

    <Fact>
    Public Sub a_wrong_password_or_an_unknown_account_is_refused()
        用户帐号 = "未知"
        Assert.Equal({"密码不正确！"}, LogIn("admin", "wrong"))
        Assert.Equal({"此帐号不存在！"}, LogIn("nobody", "admin"))
        ' A refused login leaves the current account as it was.
        Assert.Equal("未知", 用户帐号)
    End Sub

    <Fact>
    Public Sub while_unregistered_the_data_menus_stay_disabled_and_a_wrong_key_writes_no_licence_file()
        Dim main = Open(Of 主程序)()
        ' Runs the message loop for 400 ms so the window's startup handling settles the menus
        ' before they are read.
        Dim until = Now.AddMilliseconds(400)
        Do While Now < until
            Application.DoEvents()
        Loop
        Assert.False(main.颜色YToolStripMenuItem.Enabled)
        Assert.False(main.采购进仓CToolStripMenuItem.Enabled)
        Assert.False(main.材料报表MToolStripMenuItem.Enabled)
        Assert.True(main.软件注册RToolStripMenuItem.Available)

        Dim register = Open(Of 软件注册)()
        For Each key In {"123", "abc"}
            register.TextBox2.Text = key
            Assert.Equal({"注册码不正确！"}, Answering(Sub() register.AxCandyButton1.PerformClick()))
        Next
        Assert.False(是否注册成功)
        ' No file may appear anywhere under windir after the refused keys.
        Assert.Empty(IO.Directory.GetFiles(windir, "*", IO.SearchOption.AllDirectories))
        register.Dispose()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub 修改系统信息_writes_the_product_name_into_the_third_licence_file()
        Dim form = Open(Of 修改系统信息)()
        form.TextBox1.Text = "某某织布厂"
        Assert.Equal({"修改成功！"}, Answering(Sub() form.AxCandyButton1.PerformClick()))
        ' Read back from windir\system32\SHELLO.dll, section product, key name.
        Assert.Equal("某某织布厂", GetINI("product", "name", "", windir & "\system32\SHELLO.dll"))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub the_menus_follow_the_rights_of_an_account_without_the_basic_data_right()
        用户帐号 = "clerk"
        需要重新更新菜单项权限帐号 = ""
        ' Every slot from 1 to 40 except 13 is granted.
        For i = 1 To 40
            权限(i) = 1
        Next
        权限(13) = 0
        Dim main As New 主程序
        main.Timer2.Enabled = False
        main.Show()
        Assert.False(main.颜色YToolStripMenuItem.Enabled)
        Assert.False(main.布料报表BToolStripMenuItem.Enabled)
        Assert.True(main.采购进仓CToolStripMenuItem.Enabled)
        Assert.False(main.数据库连接SToolStripMenuItem.Enabled)
        main.Dispose()
    End Sub
End Class
