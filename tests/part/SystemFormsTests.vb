''' <summary>
''' Drives the system forms: database settings against the real config.ini, saving an account's
''' rights, and the login and operation logs. The settings test writes the saved text of config.ini
''' back in `Finally`, whatever fails. The rights test resets the two reload flags of 主程序 afterwards
''' so later tests do not find them set.
''' </summary>
Public Class SystemFormsTests
    <Fact>
    Public Sub 数据库设置_keeps_config_ini_after_a_wrong_password_and_writes_settings_that_connect()
        Dim file = ConfigPath.Replace("\", "/")
        Dim saved = IO.File.ReadAllText(file)
        Dim pwd = GetINI("system", "pwd", "", ConfigPath)
        Try
            Dim f = Open(Of 数据库设置)()
            Assert.Equal(pwd, f.TextBox4.Text)
            f.TextBox4.Text = pwd & "wrong"
            Dim shown = Answering(Sub() f.AxCandyButton1.PerformClick())
            Assert.StartsWith("数据库连接失败！", shown(0))
            ' 2 means the window was left without a working connection. After the failed attempt,
            ' config.ini must still be exactly as it was read.
            Assert.Equal(2, 何种方式关闭数据连接设置窗口)
            Assert.Equal(saved, IO.File.ReadAllText(file))

            f.TextBox4.Text = pwd
            ' The success path needs FACTORY to be a database that connects, and the same name
            ' must then appear as the db key in config.ini.
            f.TextBox2.Text = "FACTORY"
            Assert.Equal({"数据库连接成功！"}, Answering(Sub() f.AxCandyButton1.PerformClick()))
            Assert.Equal(1, 何种方式关闭数据连接设置窗口)
            Assert.Equal("FACTORY", GetINI("system", "db", "", ConfigPath))
            Assert.True(f.IsDisposed)
        Finally
            IO.File.WriteAllText(file, saved)
        End Try
    End Sub

    <Fact>
    Public Sub 数据库设置_closed_without_a_working_connection_reports_2()
        Dim f = Open(Of 数据库设置)()
        f.AxCandyButton2.PerformClick()
        Assert.Equal(2, 何种方式关闭数据连接设置窗口)
    End Sub

    <Fact>
    Public Sub 权限设定_saves_an_accounts_rights_and_asks_主程序_to_reload_them()
        Sql("insert into systemuser(用户帐号,password,leixing,time,bumen) values(@p0,'1',0,'',@p1)", "qxtest", "x")
        Dim id As Integer = Sql("select id from systemuser where 用户帐号=@p0", "qxtest")
        Dim f = Open(Of 权限设定)()
        f.ComboBox1.SelectedItem = "qxtest"
        For i = 1 To 40
            ' Every third box is checked (3, 6, …, 39), so 13 of the 40 rights are set.
            CType(f.Controls.Find("CheckBox" & i, True)(0), CheckBox).Checked = (i Mod 3 = 0)
        Next
        Try
            Assert.Equal({"保存成功！"}, Answering(Sub() f.AxCandyButton1.PerformClick()))
            Assert.Equal(1, CInt(Sql("select c4 from systemuser where id=@p0", id)))
            Assert.Equal(0, CInt(Sql("select d1 from systemuser where id=@p0", id)))
            ' `systemqx2` reloads the saved row into `权限设置`, and each of the 40 entries must match
            ' its checkbox.
            systemqx2(id)
            For i = 1 To 40
                Assert.Equal(If(i Mod 3 = 0, 1, 0), 权限设置(i))
            Next
            Assert.Equal("qxtest", 需要重新更新菜单项权限帐号)
            Assert.True(需要重新更新菜单项权限)
        Finally
            需要重新更新菜单项权限 = False
            需要重新更新菜单项权限帐号 = ""
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 登陆日志_lists_the_logins()
        Sql("insert into systemdl(username,time) values(@p0,@p1)", "dltest", "2024-01-02 03:04:05")
        Dim f = Open(Of 登陆日志)()
        Assert.Single(CType(f.DataGridView1.DataSource, DataTable).Select("username='dltest'"))
        ' The grid's row count must equal the table's count, so the window lists every login with
        ' no filter.
        Assert.Equal(CInt(Sql("select count(*) from systemdl")), f.DataGridView1.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub 操作日志_lists_the_logged_changes()
        Sql("insert into systemcz(username,time,cz) values(@p0,@p1,@p2)", "cztest", "2024-01-02 03:04:05", "测试操作")
        Dim f = Open(Of 操作日志)()
        Assert.Single(CType(f.DataGridView1.DataSource, DataTable).Select("username='cztest' and cz='测试操作'"))
        Assert.Equal(CInt(Sql("select count(*) from systemcz")), f.DataGridView1.Rows.Count)
        f.Close()
    End Sub
End Class
