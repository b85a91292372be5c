''' <summary>
''' Opens report windows and reads the data set and text objects of each window's report through
''' ReportsTests.Shown. Totals are checked as the change between a reading before and after
''' inserting rows, so rows left by other tests drop out of the comparison.
''' </summary>
Public Class ReportFormsTests
    Public Sub New()
        AllRights()
    End Sub

    Private Shared Function Rows(ByVal f As Form, ByVal table As String, ByVal filter As String) As DataRow()
        ' filter uses DataTable.Select syntax. Tests build it by quoting Unique names, which hold
        ' only letters and hex digits.
        Return ReportsTests.Shown(f).DataSource.Tables(table).Select(filter)
    End Function

    ''' <summary>Text12, Text16, Text17, Text18 of a stock report as numbers.</summary>
    Private Shared Function Totals(Of T As {Form, New})() As Decimal()
        Dim f = Open(Of T)()
        Dim o = ReportsTests.Shown(f).Section2.ReportObjects
        ' Assigning to the function name sets the result. The form is closed before the function
        ' returns.
        Totals = {CDec(o("Text12").Text), CDec(o("Text16").Text), CDec(o("Text17").Text), CDec(o("Text18").Text)}
        f.Close()
    End Function

    Private Shared Function Change(ByVal before() As Decimal, ByVal after() As Decimal) As Decimal()
        Dim d(before.Length - 1) As Decimal
        ' Subtracts before from after, element by element; both arrays come from Totals and so
        ' hold four entries.
        For i = 0 To before.Length - 1 : d(i) = after(i) - before(i) : Next
        Return d
    End Function

    <Fact>
    Public Sub List_reports_show_their_tables_rows_and_报表出仓_only_shipments()
        Dim name = Unique("r")
        Sql("insert into systemcc(bl,cczl,lx) values(@p0,3,0)", name)
        Sql("insert into systemcc(bl,cczl,lx) values(@p0,4,1)", name)
        Sql("insert into systemclmc(材料分类名称) values(@p0)", name)
        Sql("insert into systemgyszl(mc) values(@p0)", name)

        Dim shipments = Open(Of 报表出仓)()
        ' The lx 0 row with weight 3 is listed and the lx 1 row is not.
        Assert.Equal(3D, CDec(Assert.Single(Rows(shipments, "systemcc", "bl='" & name & "'"))("cczl")))
        Assert.Empty(Rows(shipments, "systemcc", "lx<>0"))
        Dim materials = Open(Of 材料的报表)()
        Assert.Single(Rows(materials, "systemclmc", "材料分类名称='" & name & "'"))
        Dim suppliers = Open(Of 供应商的报表)()
        Assert.Single(Rows(suppliers, "systemgyszl", "mc='" & name & "'"))
        shipments.Close() : materials.Close() : suppliers.Close()
    End Sub

    ''' <summary>Received, returned, used net of deleted use, and what is left.</summary>
    <Fact>
    Public Sub 材料库存的报表_totals_material_movements_by_kind()
        Dim before = Totals(Of 材料库存的报表)()
        Dim move = Sub(jclx As Integer, zl As Decimal) Sql("insert into systemcgjc(ys,jclx,zl,dj) values('x',@p0,@p1,'')", jclx, zl)
        ' Kinds 0 to 3 give received 100, returned 10, used 30 less 5 deleted = 25, and left 100 -
        ' 10 - 25 = 65.
        move(0, 100) : move(1, 10) : move(2, 30) : move(3, 5)
        Assert.Equal({100D, 10D, 25D, 65D}, Change(before, Totals(Of 材料库存的报表)()))
    End Sub

    ''' <summary>Made, shipped, returned, and made - shipped + returned.</summary>
    <Fact>
    Public Sub 生产库存的报表_totals_production_shipments_and_returns()
        Dim before = Totals(Of 生产库存的报表)()
        Sql("insert into systemscd(mc,cpnum) values('x',30)")
        Sql("insert into systemcc(bl,cczl,lx) values('x',7.5,0)")
        Sql("insert into systemcc(bl,cczl,lx) values('x',2,1)")
        ' 30 made, 7.5 shipped and 2 returned leave 30 - 7.5 + 2 = 24.5.
        Assert.Equal({30D, 7.5D, 2D, 24.5D}, Change(before, Totals(Of 生产库存的报表)()))
    End Sub

    <Fact>
    Public Sub 报表指定生产单_fills_its_text_objects_from_the_chosen_order()
        Dim bh = Unique("SCD")
        Dim cai = "", values = ""
        ' Builds cai1..cai10 with their shares. Only the first has a material, 棉 at 60; the others
        ' are empty at 0.
        For n = 1 To 10 : cai &= ",cai" & n & ",caibl" & n : values &= If(n = 1, ",'棉',60", ",'',0") : Next
        Sql("insert into systemscd(mc,bh,fzr,szc,yanse,starttime,endtime,time,rse,zg,rs,zs,clnum,cljia,cpnum,cpjia,bz,zjia" & cai & ") values('布A',@p0," &
            "'张三','一车间','红','2024-01-01','2024-01-05',5,100,50,3,2,500,4000,480,9000,'',4150" & values & ")", bh)
        打印记录的id = CInt(Sql("select id from systemscd where bh=@p0", bh))
        Dim f = Open(Of 报表指定生产单)()
        Raise(f, "OnActivated", EventArgs.Empty) ' it fills the report on activation; Xvfb has no window manager to activate it
        Dim o = ReportsTests.Shown(f).Section2.ReportObjects
        Assert.Equal({"布A", bh, "张三", "5天", "棉", "无"}, {o("Text3").Text, o("Text4").Text, o("Text6").Text, o("Text15").Text, o("Text19").Text, o("Text97").Text})
        ' Checks the unit suffix and returns the number before it, e.g. "60%" with "%" gives 60.
        Dim amount = Function(name As String, unit As String) As Decimal
                         Assert.EndsWith(unit, o(name).Text)
                         Return CDec(o(name).Text.Replace(unit, ""))
                     End Function
        Assert.Equal({60D, 500D, 9000D, 4150D}, {amount("Text22", "%"), amount("Text89", "公斤"), amount("Text95", "元/吨"), amount("Text23", "元")})
        Assert.Single(Rows(f, "systemscd", "bh='" & bh & "'"))
        f.Close()
    End Sub
End Class
