''' <summary>
''' Works a production order from entry through printing to deletion, checking stock, saved rows and
''' report text. Orders are entered on 生产明细show, whose save leaves the order id in the global scdid.
''' The print choice sets 打印记录的id, which 报表指定生产单 reads when it is activated. Stock is checked by
''' opening 库存材料 and double-clicking the material's row.
''' </summary>
Public Class ProductionTests
    Public Sub New()
        AllRights()
    End Sub

    ''' <summary>Opens 库存材料 and double-clicks the row of the material, as a user does to see its stock.</summary>
    Private Function 库存(ByVal material As String) As 库存材料
        ' The double-click puts the material's stock into TextBox1.
        Dim f = Open(Of 库存材料)()
        ClickRow(f.DataGridView1, material, True)
        Return f
    End Function

    <Fact>
    Public Sub 生产单_saves_is_found_again_by_recordid_takes_its_material_from_stock_and_gives_it_back_when_deleted()
        Sql("insert into systemclmc(材料分类名称) values(@p0)", "生产测试纱")
        Sql("insert into systemcgjc(bh,ys,zl,dj,jclx) values('CG1',@p0,1000,'10',0)", "生产测试纱")
        Dim f = Open(Of 生产明细show)()
        ' AxCandyButton3 starts a new order before the fields are filled. The figures fit 60% of
        ' 500 kg = 300 kg at price 10: cljia 3000, and stock 1000 - 300 = 700.
        f.AxCandyButton3.PerformClick()
        f.mc.Text = "测试布" : f.cai1.Text = "生产测试纱" : f.caibl1.Text = "60" : f.clnum.Text = "500" : f.cpnum.Text = "450"
        f.AxCandyButton4.PerformClick()
        Dim bh = f.bh.Text
        Assert.Equal(bh, Sql("select bh from systemscd where id=@p0", scdid))
        Assert.Equal(3000D, CDec(Sql("select cljia from systemscd where id=@p0", scdid)))
        f.Close()

        ' A fresh form shows the saved order again.
        Dim again = Open(Of 生产明细show)()
        Assert.Equal(bh, again.bh.Text)
        Dim stock = 库存("生产测试纱")
        Assert.Equal("700 公斤", stock.TextBox1.Text)
        stock.Close()

        ' Deleting the order gives its material back, so stock returns to 1000.
        again.AxCandyButton5.PerformClick()
        again.Close()
        Assert.Null(Sql("select id from systemscd where bh=@p0", bh))
        stock = 库存("生产测试纱")
        Assert.Equal("1000 公斤", stock.TextBox1.Text)
        stock.Close()
    End Sub

    <Fact>
    Public Sub 生产单打印选择_prints_the_chosen_order_with_its_material_share_and_blank_unused_ones()
        Dim show = Open(Of 生产明细show)()
        show.AxCandyButton3.PerformClick()
        show.mc.Text = "打印测试布" : show.cai1.Text = "打印测试纱" : show.caibl1.Text = "60"
        show.AxCandyButton4.PerformClick()
        Dim bh = show.bh.Text
        show.Close()
        Dim f = Open(Of 生产单打印选择)()
        ' Selects the column-1 cell of the order's row; First throws if the order is not listed.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = bh).Cells(1)
        f.AxCandyButton1.PerformClick()
        ' Lets the report window opened by the click appear in OpenForms.
        Application.DoEvents()
        Assert.Equal(CInt(Sql("select id from systemscd where bh=@p0", bh)), 打印记录的id)
        Dim report = Application.OpenForms.OfType(Of 报表指定生产单).Single()
        Raise(report, "OnActivated", EventArgs.Empty)
        Dim texts = ReportsTests.Shown(report).Section2.ReportObjects
        Assert.Equal("60%", texts("Text22").Text)
        ' Only the first material is filled in, so Text42 must stay empty.
        Assert.Equal("", texts("Text42").Text)
        report.Close()
    End Sub

    <Fact>
    Public Sub 报表指定生产单_without_a_record_or_config_ini_says_so_once_and_closes()
        Dim opened As 报表指定生产单 = Nothing
        Dim show = Sub()
                       opened = Open(Of 报表指定生产单)()
                       ' The report may close itself while opening, so OnActivated is raised only
                       ' on a form that is still live.
                       If Not opened.IsDisposed Then Raise(opened, "OnActivated", EventArgs.Empty)
                   End Sub
        打印记录的id = 0
        ' Id 0 finds no order. Exactly one message is allowed, and the form must end disposed.
        Assert.Equal({"出错了，没有找到记录！"}, Answering(show))
        Assert.True(opened.IsDisposed)

        打印记录的id = 1
        ' Backslashes become slashes so the path works on a Unix file system. The file is moved
        ' back in Finally.
        Dim file = ConfigPath.Replace("\", "/")
        IO.File.Move(file, file & ".away")
        Try
            Assert.Equal({"没有找到配置文件！"}, Answering(show))
            Assert.True(opened.IsDisposed)
        Finally
            IO.File.Move(file & ".away", file)
        End Try
    End Sub

    <Fact>
    Public Sub 生产明细_opens_the_order_of_the_double_clicked_row_and_closes()
        Sql("insert into systemscd(mc,bh) values(@p0,@p1)", "列表测试布", "SCL1")
        ' The list opens the order inside the default main window, so that instance is shown with
        ' Timer2 off.
        Dim main = Global.管理系统.My.MyProject.Forms.主程序
        main.Timer2.Enabled = False
        main.Show()
        Dim list = Open(Of 生产明细)()
        ClickRow(list.DataGridView1, "列表测试布", True)
        Application.DoEvents()
        Assert.True(list.IsDisposed)
        Assert.Equal("SCL1", main.MdiChildren.OfType(Of 生产明细show).Single().bh.Text)
        main.Dispose()
        Sql("delete from systemscd where bh=@p0", "SCL1")
    End Sub
End Class
