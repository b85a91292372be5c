Public Class ProductionTests
    ''' <summary>Opens 库存材料 and double-clicks the row of the material, as a user does to see its stock.</summary>
    Private Function 库存(ByVal material As String) As 库存材料
        Dim f = Open(Of 库存材料)()
        Dim row = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = material)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(f.DataGridView1, {New DataGridViewCellEventArgs(1, row.Index)})
        Return f
    End Function

    <Fact>
    Public Sub 生产单_saves_is_found_again_by_recordid_takes_its_material_from_stock_and_gives_it_back_when_deleted()
        For i = 0 To 41 : 权限(i) = 1 : Next
        Sql("insert into systemclmc(材料分类名称) values(@p0)", "生产测试纱")
        Sql("insert into systemcgjc(bh,ys,zl,dj,jclx) values('CG1',@p0,1000,'10',0)", "生产测试纱")
        Dim f = Open(Of 生产明细show)()
        f.AxCandyButton3.PerformClick()
        f.mc.Text = "测试布" : f.cai1.Text = "生产测试纱" : f.caibl1.Text = "60" : f.clnum.Text = "500" : f.cpnum.Text = "450"
        f.AxCandyButton4.PerformClick()
        Dim bh = f.bh.Text
        Assert.Equal(bh, Sql("select bh from systemscd where id=@p0", scdid))
        Assert.Equal(3000D, CDec(Sql("select cljia from systemscd where id=@p0", scdid)))
        f.Close()

        Dim again = Open(Of 生产明细show)()
        Assert.Equal(bh, again.bh.Text)
        Dim stock = 库存("生产测试纱")
        Assert.Equal("700 公斤", stock.TextBox1.Text)
        stock.Close()

        again.AxCandyButton5.PerformClick()
        again.Close()
        Assert.Null(Sql("select id from systemscd where bh=@p0", bh))
        stock = 库存("生产测试纱")
        Assert.Equal("1000 公斤", stock.TextBox1.Text)
        stock.Close()
    End Sub

    <Fact>
    Public Sub 生产单打印选择_sets_打印记录的id_and_opens_the_report()
        Sql("insert into systemscd(bh,mc,fzr,szc,yanse,bz,czy,starttime,endtime,time,clnum,cljia,cpnum,cpjia,zjia,rse,zg,rs,zs," &
            "cai1,cai2,cai3,cai4,cai5,cai6,cai7,cai8,cai9,cai10,caibl1,caibl2,caibl3,caibl4,caibl5,caibl6,caibl7,caibl8,caibl9,caibl10) " &
            "values(@p0,'','','','','','','2024-01-01','2024-01-02',1,0,0,0,0,0,0,0,0,0,'','','','','','','','','','',0,0,0,0,0,0,0,0,0,0)", "SCP1")
        Dim f = Open(Of 生产单打印选择)()
        Dim row = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = "SCP1")
        f.DataGridView1.CurrentCell = row.Cells(1)
        f.AxCandyButton1.PerformClick()
        Application.DoEvents()
        Assert.Equal(CInt(Sql("select id from systemscd where bh='SCP1'")), 打印记录的id)
        Dim report = Application.OpenForms.OfType(Of 报表指定生产单).Single()
        report.Close()
    End Sub
End Class
