''' <summary>
''' Drives the account forms against the database and checks each action by reading systemuser back
''' with Sql. The constructor's AllRights gives every test full rights and the admin account. The
''' tests then set the global account type or the current account themselves before acting, because
''' the forms read those globals when a key or button is handled.
''' </summary>
Public Class AccountTests
    Public Sub New()
        AllRights()
    End Sub

    <Fact>
    Public Sub 帐号管理_adds_an_account_edits_its_password_and_type_and_deletes_it()
        Dim f = Open(Of 帐号管理)()
        Dim account = Unique("u")
        帐号类型 = 0
        ' Account type is 0 here, so Enter in TextBox4 must add nothing and the count below stays
        ' 0.
        f.TextBox4.Text = account : f.TextBox3.Text = "pw1"
        PressKey(f.TextBox4, Keys.Enter)
        Assert.Equal(0, CInt(Sql("select count(*) from systemuser where 用户帐号=@p0", account)))
        帐号类型 = 1
        ' Account type 1 is set just above; the 管理员帐号 choice must store leixing 1 on the new row.
        f.ComboBox2.Text = "管理员帐号"
        Press(f.AxCandyButton6)
        Assert.Equal("pw1", Sql("select password from systemuser where 用户帐号=@p0", account))
        Assert.Equal(1, CInt(Sql("select leixing from systemuser where 用户帐号=@p0", account)))

        ClickRow(f.DataGridView1, account)
        ' Choosing 用户帐号 in ComboBox1 must turn leixing back to 0 along with the new password.
        f.TextBox5.Text = "pw2" : f.ComboBox1.Text = "用户帐号"
        Assert.Equal({"修改成功！"}, Answering(Sub() Press(f.AxCandyButton4)))
        Assert.Equal("pw2", Sql("select password from systemuser where 用户帐号=@p0", account))
        Assert.Equal(0, CInt(Sql("select leixing from systemuser where 用户帐号=@p0", account)))

        ClickRow(f.DataGridView1, account)
        Press(f.AxCandyButton7)
        Assert.Equal(0, CInt(Sql("select count(*) from systemuser where 用户帐号=@p0", account)))
        f.Close()
    End Sub

    <Fact>
    Public Sub 个人设置_refuses_a_wrong_old_password_and_changes_it_with_the_right_one()
        用户帐号 = Unique("u")
        ' The form works on the global current account, so that account's row is written directly
        ' with a known old password.
        Sql("insert into systemuser(用户帐号,password,leixing,time,bumen) values(@p0,'old',0,'','')", 用户帐号)
        Dim f = Open(Of 个人设置)()
        f.TextBox3.Text = "bad" : f.TextBox2.Text = "new"
        Assert.Equal({"你的旧密码不正确！"}, Answering(Sub() f.AxCandyButton4.PerformClick()))
        Assert.Equal("old", Sql("select password from systemuser where 用户帐号=@p0", 用户帐号))

        f.TextBox3.Text = "old" : f.TextBox2.Text = "new"
        Assert.Equal({"修改成功！"}, Answering(Sub() f.AxCandyButton4.PerformClick()))
        Assert.Equal("new", Sql("select password from systemuser where 用户帐号=@p0", 用户帐号))
        f.Close()
    End Sub
End Class
