''' <summary>
''' Checks the two stock windows against rows inserted directly with `Sql`. Each material or cloth
''' gets a fresh `Unique` name, so data left by other tests cannot change its figures. `库存材料` shows
''' figures for the material whose row is clicked twice. `库存成品` totals cover all cloths, so the
''' expected values start from table sums taken before the inserts. The constructor grants every
''' right first.
''' </summary>
Public Class StockTests
    Public Sub New()
        AllRights()
    End Sub

    ''' <summary>Stock = received - returned - used + use deleted; the price is the mean of the receipts' prices.</summary>
    <Fact>
    Public Sub 库存材料_totals_a_materials_receipts_returns_and_use()
        Dim material = Unique("cl")
        Sql("insert into systemclmc(材料分类名称) values(@p0)", material)
        Dim move = Sub(jclx As Integer, zl As Decimal, dj As String) Sql("insert into systemcgjc(ys,jclx,zl,dj) values(@p0,@p1,@p2,@p3)", material, jclx, zl, dj)
        ' Receipts (jclx 0) total 100 + 20.5 = 120.5. Then 10 is returned, 30 is used and 5 of
        ' that use is deleted: 120.5 - 10 - 30 + 5 = 85.5. The price is (4 + 6) / 2 = 5, use is 30
        ' - 5 = 25, and 10 is returned.
        move(0, 100, "4") : move(0, 20.5D, "6") : move(1, 10, "5") : move(2, 30, "生产使用") : move(3, 5, "生产删除")
        Dim f = Open(Of 库存材料)()
        ClickRow(f.DataGridView1, material, twice:=True)
        Assert.Equal({"85.5 公斤", "5 元/公斤", "25 公斤", "10 公斤"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub 库存材料_opens_without_an_error_when_its_first_material_was_used_before_any_receipt()
        Dim material = Unique("cl")
        ' The id is one below the smallest existing id, or 0 on an empty table. That makes this
        ' material the first, which is the one the window shows on open.
        Sql("insert into systemclmc(id,材料分类名称) select coalesce(min(id),1)-1,@p0 from systemclmc", material)
        Sql("insert into systemcgjc(ys,jclx,zl,dj) values(@p0,2,30,'生产使用')", material)
        Dim f As 库存材料 = Nothing
        Assert.Empty(Answering(Sub() f = Open(Of 库存材料)()))
        ' With only a use of 30, stock is -30 and the price box stays empty because there is no
        ' receipt to average.
        Assert.Equal({"-30 公斤", "", "30 公斤"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text})
        f.Close()
        Sql("delete from systemclmc where 材料分类名称=@p0", material)
    End Sub

    ''' <summary>Made (every order's cpnum), shipped (lx 0), returned (lx 1) and stock = made - shipped + returned, over all cloths.</summary>
    <Fact>
    Public Sub 库存成品_totals_production_shipments_and_returns()
        ' Each expected total is the current table sum plus what this test is about to insert,
        ' because the window sums over every cloth.
        Dim made = CDec(Sql("select coalesce(sum(cpnum),0) from systemscd")) + 30
        Dim shipped = CDec(Sql("select coalesce(sum(cczl),0) from systemcc where lx=0")) + 7.5D
        Dim returned = CDec(Sql("select coalesce(sum(cczl),0) from systemcc where lx=1")) + 2
        Dim cloth = Unique("bl")
        Sql("insert into systemblmc(布料分类名称) values(@p0)", cloth)
        Sql("insert into systemcc(bl,cczl,lx) values(@p0,7.5,0)", cloth)
        Sql("insert into systemcc(bl,cczl,lx) values(@p0,2,1)", cloth)
        Sql("insert into systemscd(mc,cpnum) values(@p0,30)", cloth)
        Dim f = Open(Of 库存成品)()
        ClickRow(f.DataGridView1, cloth, twice:=True)
        Assert.Equal({made, shipped, returned, made - shipped + returned}, {CDec(f.TextBox1.Text), CDec(f.TextBox2.Text), CDec(f.TextBox3.Text), CDec(f.TextBox4.Text)})
        f.Close()
    End Sub
End Class
