''' <summary>
''' Checks the customer, processor and supplier forms by typing into their boxes, clicking their
''' buttons and reading the rows back. The customer test follows one row through an add, a refused
''' duplicate, an edit on TabPage3 and a delete on TabPage4. It keeps the row's id so the edit can
''' still be checked after the name changes.
''' </summary>
Public Class BasicDataTests
    Public Sub New()
        AllRights()
    End Sub

    <Fact>
    Public Sub 客户资料_adds_refuses_a_duplicate_edits_and_deletes()
        Dim f = Open(Of 客户资料)()
        f.TextBox1.Text = "甲客户"
        f.TextBox2.Text = "张三"
        f.TextBox3.Text = "123"
        ' A successful add shows no message at all.
        Assert.Empty(Answering(Sub() f.AxCandyButton4.PerformClick()))
        Dim id As Integer = Sql("select id from systemkhzl where mc=@p0 and lxr=@p1 and dh=@p2", "甲客户", "张三", "123")

        f.TextBox1.Text = "甲客户"
        Assert.Equal({"此客户已经存在！"}, Answering(Sub() f.AxCandyButton4.PerformClick()))
        Assert.Equal(1, CInt(Sql("select count(*) from systemkhzl where mc=@p0", "甲客户")))

        ' The row click loads the row into the edit page, which TextBox7 proves by showing the
        ' contact.
        ClickRow(f.DataGridView1, "甲客户")
        f.TabControl1.SelectedTab = f.TabPage3
        Assert.Equal("张三", f.TextBox7.Text)
        f.TextBox6.Text = "乙客户"
        f.TextBox8.Text = "456"
        Assert.Equal({"修改成功！"}, Answering(Sub() f.AxCandyButton3.PerformClick()))
        Assert.Equal("乙客户", Sql("select mc from systemkhzl where id=@p0", id))
        Assert.Equal("456", Sql("select dh from systemkhzl where id=@p0", id))

        ClickRow(f.DataGridView1, "乙客户")
        f.TabControl1.SelectedTab = f.TabPage4
        f.AxCandyButton7.PerformClick()
        Assert.Equal(0, CInt(Sql("select count(*) from systemkhzl where id=@p0", id)))
        f.Close()
    End Sub

    <Fact>
    Public Sub 加工商资料_and_供应商资料_add_a_row()
        Dim j = Open(Of 加工商资料)()
        j.TextBox1.Text = "丙加工厂"
        j.AxCandyButton4.PerformClick()
        Assert.Equal(1, CInt(Sql("select count(*) from systemjgszl where mc=@p0", "丙加工厂")))
        j.Close()
        Dim g = Open(Of 供应商资料)()
        g.TextBox1.Text = "丁供应商"
        g.AxCandyButton4.PerformClick()
        Assert.Equal(1, CInt(Sql("select count(*) from systemgyszl where mc=@p0", "丁供应商")))
        g.Close()
    End Sub
End Class
