''' <summary>采购进仓, 采购退货, 出仓 and 退货 driven through their own controls, checked in the stock windows.</summary>
Public Class StockFormsTests
    ''' <summary>
    ''' Grants every right, then makes sure the material, supplier, cloth and customer tables each
    ''' have at least one row. Without those rows, the `ComboBox1.SelectedIndex = 0` in `Add` would
    ''' have no item to pick.
    ''' </summary>
    Public Sub New()
        AllRights()
        If Sql("select count(*) from systemclmc") = 0 Then Sql("insert into systemclmc(材料分类名称) values(@p0)", "棉纱")
        If Sql("select count(*) from systemgyszl") = 0 Then Sql("insert into systemgyszl(mc) values(@p0)", "纱厂")
        If Sql("select count(*) from systemblmc") = 0 Then Sql("insert into systemblmc(布料分类名称) values(@p0)", "平纹布")
        If Sql("select count(*) from systemkhzl") = 0 Then Sql("insert into systemkhzl(mc) values(@p0)", "服装厂")
    End Sub

    ''' <summary>Fills the add tab with the first material or cloth (the one the stock window shows first) and saves.</summary>
    Private Shared Sub Add(ByVal form As Form, ByVal weight As String, Optional ByVal price As String = Nothing)
        ' Searches the whole control tree of the form, including nested tabs, and takes the first
        ' match. A name that is not found makes the `(0)` index throw.
        Dim find = Function(name As String) form.Controls.Find(name, True)(0)
        CType(find("ComboBox1"), ComboBox).SelectedIndex = 0
        find("TextBox2").Text = weight
        If price IsNot Nothing Then find("TextBox3").Text = price
        CType(find("AxCandyButton1"), Button).PerformClick()
        ' The form is closed after saving so that the next `Open` builds a fresh window that reads
        ' the database again.
        form.Close()
    End Sub

    <Fact>
    Public Sub A_receipt_and_a_return_change_库存材料s_totals()
        Dim stock As 库存材料 = Nothing
        ' The first open is wrapped in `Answering`, so any message box the stock window shows
        ' while loading is closed instead of blocking the test.
        Answering(Sub() stock = Open(Of 库存材料)())
        ' Baselines are read first because the database keeps rows from earlier tests, so the
        ' assertions compare differences. `Val` reads the leading number, so "85.5 公斤" gives 85.5.
        Dim onHand = Val(stock.TextBox1.Text), returned = Val(stock.TextBox4.Text)
        stock.Close()
        Add(Open(Of 采购进仓)(), "100", "4.5")
        Add(Open(Of 采购退货)(), "30", "4.5")
        stock = Open(Of 库存材料)()
        ' 100 received minus 30 returned leaves 70 more on hand. The same return adds 30 to the
        ' returned total.
        Assert.Equal(onHand + 70, Val(stock.TextBox1.Text))
        Assert.Equal(returned + 30, Val(stock.TextBox4.Text))
        stock.Close()
    End Sub

    <Fact>
    Public Sub A_shipment_and_a_return_change_库存成品s_totals()
        ' One shipment is saved before the baseline is read, so the cloth and customer lists have
        ' been used once before the measured moves.
        Add(Open(Of 出仓)(), "50")
        Dim stock = Open(Of 库存成品)()
        Dim shipped = Val(stock.TextBox2.Text), returned = Val(stock.TextBox3.Text), onHand = Val(stock.TextBox4.Text)
        stock.Close()
        Add(Open(Of 出仓)(), "20")
        Add(Open(Of 退货)(), "5")
        stock = Open(Of 库存成品)()
        Assert.Equal(shipped + 20, Val(stock.TextBox2.Text))
        Assert.Equal(returned + 5, Val(stock.TextBox3.Text))
        ' 20 shipped out and 5 taken back lower the stock by 20 - 5 = 15.
        Assert.Equal(onHand - 15, Val(stock.TextBox4.Text))
        stock.Close()
    End Sub

    <Fact>
    Public Sub Return_numbers_advance_per_kind_survive_读取编号_and_a_delete_does_not_give_one_back()
        Dim form = Open(Of 退货)()
        ' Index 1 of `ComboBox3` selects the kind numbered from `内部退货编号` with prefix thm. The next
        ' assertion expects `TextBox1` to show that number at once.
        form.ComboBox3.SelectedIndex = 1
        Dim internal = 内部退货编号, customer = 客户退货编号
        Assert.Equal(格式化编号("thm", internal), form.TextBox1.Text)
        form.ComboBox1.SelectedIndex = 0
        form.TextBox2.Text = "3"
        form.AxCandyButton1.PerformClick()
        ' The return is saved under the number shown, with lx 1, and `TextBox1` then moves on to
        ' the next number.
        Assert.Equal(1, Sql("select count(*) from systemcc where bh=@p0 and lx=1", 格式化编号("thm", internal)))
        Assert.Equal(格式化编号("thm", internal + 1), form.TextBox1.Text)
        form.TabControl1.SelectedTab = form.TabPage4
        ' The number of the row the delete tab targets is kept before deleting, so the check can
        ' look for it afterwards.
        Dim deleted = form.TextBox4.Text
        form.AxCandyButton2.PerformClick()
        Assert.Equal(0, Sql("select count(*) from systemcc where bh=@p0", deleted))
        ' After the delete, the shown number is still `internal + 1`: deleting does not give its
        ' number back to the counter.
        Assert.Equal(格式化编号("thm", internal + 1), form.TextBox1.Text)
        form.Close()
        读取编号()
        ' After the counters are reloaded from the database, only the internal one has advanced.
        ' `客户退货编号` is unchanged, so each kind keeps its own counter.
        Assert.Equal(internal + 1, 内部退货编号)
        Assert.Equal(customer, 客户退货编号)
    End Sub

    <Fact>
    Public Sub A_non_number_weight_is_refused_once_and_nothing_is_saved()
        Dim form = Open(Of 采购进仓)()
        Dim rows = Sql("select count(*) from systemcgjc")
        ' "12公斤" starts with digits but is not a number. `Answering` must return exactly one text,
        ' so the refusal is shown once, and the row count must stay the same.
        form.TextBox2.Text = "12公斤"
        form.TextBox3.Text = "5"
        Assert.Equal({"重量只能输入数字！"}, Answering(Sub() form.AxCandyButton1.PerformClick()))
        Assert.Equal(rows, Sql("select count(*) from systemcgjc"))
        form.Close()
    End Sub
End Class
