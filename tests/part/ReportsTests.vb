''' <summary>The report windows of the 报表打印 menu, opened directly against the database.</summary>
Public Class ReportsTests
    Friend Shared Function Shown(ByVal form As Form) As 系统报表
        ' Finds the viewer anywhere in the form's control tree and returns its ReportSource as
        ' 系统报表. A form without CrystalReportViewer1 fails at (0).
        Return CType(form.Controls.Find("CrystalReportViewer1", True)(0), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource
    End Function

    <Fact>
    Public Sub The_toolbar_zooms_turns_pages_and_prints()
        ' 0 To RowsPerPage inserts RowsPerPage + 1 rows, one more than a page of that size, so a
        ' second page exists.
        For i = 0 To CrystalDecisions.Windows.Forms.CrystalReportViewer.RowsPerPage
            Sql("insert into systemys(颜色名称, mc) values(@p0, @p1)", "报表色" & i, "")
        Next
        Dim form = Open(Of 颜色的报表)()
        Dim viewer = form.CrystalReportViewer1
        ' The viewer starts at 100, and choosing 50% in the combo box must set it to 50.
        Assert.Equal(100, viewer.Zoomed)
        form.ToolStripComboBox1.SelectedItem = "50%"
        Assert.Equal(50, viewer.Zoomed)
        form.ToolStripButton2.PerformClick()
        Assert.Equal(2, viewer.CurrentPageNumber)
        form.ToolStripButton1.PerformClick()
        Assert.Equal(1, viewer.CurrentPageNumber)
        Dim printed = IO.Path.Combine(Application.StartupPath, "printout", "水晶报表颜色-2.png")
        ' Deleted first, so its existence afterwards shows this print wrote it.
        IO.File.Delete(printed)
        form.打印PToolStripButton.PerformClick()
        Assert.True(IO.File.Exists(printed))
        form.Close()
        ' Removes every row of the loop by their shared prefix.
        Sql("delete from systemys where 颜色名称 like @p0", "报表色%")
    End Sub

    <Fact>
    Public Sub The_stock_reports_open_on_page_1_and_上一页_goes_back_one_page()
        Dim mark = Unique("pg")
        For i = 0 To CrystalDecisions.Windows.Forms.CrystalReportViewer.RowsPerPage
            ' Zero weight leaves every sum unchanged. The mark serves as both code and name so the
            ' rows can be deleted by bh.
            Sql("insert into systemcgjc(bh,ys,zl,jclx) values(@p0,@p0,0,9)", mark)
            Sql("insert into systemcc(bh,bl,cczl,lx) values(@p0,@p0,0,9)", mark)
        Next
        Dim check = Sub(f As Form, viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer, nextPage As ToolStripButton, previousPage As ToolStripButton)
                        Assert.Equal(1, viewer.CurrentPageNumber)
                        nextPage.PerformClick()
                        previousPage.PerformClick()
                        Assert.Equal(1, viewer.CurrentPageNumber)
                        f.Close()
                    End Sub
        Dim materials = Open(Of 材料库存的报表)()
        check(materials, materials.CrystalReportViewer1, materials.ToolStripButton2, materials.ToolStripButton1)
        Dim products = Open(Of 生产库存的报表)()
        check(products, products.CrystalReportViewer1, products.ToolStripButton2, products.ToolStripButton1)
        Sql("delete from systemcgjc where bh=@p0", mark)
        Sql("delete from systemcc where bh=@p0", mark)
    End Sub

    ''' <summary>Inserts a marked row (and one of the kind the window leaves out), finds it once in the window, deletes both.</summary>
    Private Shared Sub Shows(Of T As {Form, New})(ByVal table As String, ByVal column As String, ByVal insert As String, Optional ByVal otherKind As String = Nothing)
        ' Ticks make the mark differ per call. The other-kind row gets mark & "x", which the like
        ' filter also matches, so Single fails if the window does not leave that kind out.
        Dim mark = table & Now.Ticks
        Sql(insert, mark)
        If otherKind IsNot Nothing Then Sql(otherKind, mark & "x")
        Dim form = Open(Of T)()
        Dim found = Shown(form).DataSource.Tables(table).Select("[" & column & "] like '" & mark & "%'")
        Assert.Equal(mark, Assert.Single(found)(column))
        form.Close()
        ' Deletes both rows by the mark prefix.
        Sql("delete from " & table & " where [" & column & "] like @p0", mark & "%")
    End Sub

    <Fact>
    Public Sub Each_report_window_shows_the_rows_of_its_table()
        ' Pairs of kinds: jclx 0 is checked against 2, jclx 1 against 3, and lx 1 against 0.
        Shows(Of 报表采购进仓)("systemcgjc", "bh", "insert into systemcgjc(bh, jclx) values(@p0, 0)", "insert into systemcgjc(bh, jclx) values(@p0, 2)")
        Shows(Of 报表采购退货)("systemcgjc", "bh", "insert into systemcgjc(bh, jclx) values(@p0, 1)", "insert into systemcgjc(bh, jclx) values(@p0, 3)")
        Shows(Of 退货的报表)("systemcc", "bh", "insert into systemcc(bh, lx) values(@p0, 1)", "insert into systemcc(bh, lx) values(@p0, 0)")
        Shows(Of 报表所有生产单)("systemscd", "bh", "insert into systemscd(bh) values(@p0)")
        Shows(Of 加工商的报表)("systemjgszl", "mc", "insert into systemjgszl(mc) values(@p0)")
        Shows(Of 客户的报表)("systemkhzl", "mc", "insert into systemkhzl(mc) values(@p0)")
        Shows(Of 颜色的报表)("systemys", "颜色名称", "insert into systemys(颜色名称) values(@p0)")
        Shows(Of 布料的报表)("systemblmc", "布料分类名称", "insert into systemblmc(布料分类名称) values(@p0)")
    End Sub
End Class
