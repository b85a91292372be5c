''' <summary>
''' Calls the shared data routines directly, without forms, and checks them against rows the tests
''' insert or read with Sql. Each test either uses names from Unique or writes back what it changes,
''' so the shared database keeps its other rows.
''' </summary>
Public Class ModuleDbTests
    Public Sub New()
        AllRights()
    End Sub

    <Fact>
    Public Sub 采购平均价_is_the_mean_of_a_materials_receipt_prices_and_0_without_receipts()
        Dim material = Unique("cl")
        ' jclx 0 rows are receipts and the jclx 1 row at 100 must not count: (10 + 12 + 20) / 3 =
        ' 14. A material with no receipts gives 0.
        Dim move = Sub(jclx As Integer, dj As String) Sql("insert into systemcgjc(ys,jclx,zl,dj) values(@p0,@p1,1,@p2)", material, jclx, dj)
        move(0, "10") : move(0, "12") : move(0, "20") : move(1, "100")
        Assert.Equal(14D, 采购平均价(material))
        Assert.Equal(0D, 采购平均价(Unique("none")))
    End Sub

    <Fact>
    Public Sub writeusercz_writes_the_operator_and_the_action_to_systemcz()
        Dim action = Unique("cz")
        用户帐号 = "formtests"
        ' The operator is taken from the global 用户帐号 set just above.
        writeusercz(action)
        Assert.Equal("formtests", Sql("select username from systemcz where cz=@p0", action))
    End Sub

    ''' <summary>Right columns a1..a4, b1..b4, ... j1..j4 go to slots 1..40 of 权限 (systemqx) and 权限设置 (systemqx2).</summary>
    <Fact>
    Public Sub systemqx_and_systemqx2_load_an_accounts_right_columns_into_slots_1_to_40()
        ' values(0) is the account name. Each later value equals its own index, so a1 = 1, a2 = 2,
        ' ... j4 = 40, and slot n must hold n.
        Dim columns = "", places = "", values As New List(Of Object) From {Unique("u")}
        For Each letter In "abcdefghij"
            For n = 1 To 4
                columns &= "," & letter & n : places &= ",@p" & values.Count : values.Add(values.Count)
            Next
        Next
        Sql("insert into systemuser(用户帐号,password,leixing,time,bumen" & columns & ") values(@p0,'',0,'',''" & places & ")", values.ToArray())
        Dim id = CInt(Sql("select id from systemuser where 用户帐号=@p0", values(0)))
        systemqx(id)
        systemqx2(id)
        For slot = 1 To 40
            Assert.Equal(slot, 权限(slot))
            Assert.Equal(slot, 权限设置(slot))
        Next
    End Sub

    <Fact>
    Public Sub 读取编号_reads_the_last_issued_numbers_from_systembh()
        Dim saved(5) As Object
        ' The six numbers are saved first and written back in Finally, so other tests see them
        ' unchanged.
        For i = 0 To 5 : saved(i) = Sql("select " & {"cgj", "cgt", "cc", "thk", "thm", "scd"}(i) & " from systembh") : Next
        Try
            Sql("update systembh set cgj=11,cgt=22,cc=33,thk=44,thm=55,scd=66")
            读取编号()
            Assert.Equal({11D, 22D, 33D, 44D, 55D, 66D}, {采购进仓编号, 采购退货编号, 出仓编号, 客户退货编号, 内部退货编号, 生产单编号})
        Finally
            Sql("update systembh set cgj=@p0,cgt=@p1,cc=@p2,thk=@p3,thm=@p4,scd=@p5", saved)
        End Try
    End Sub
End Class
