Imports System.Reflection

''' <summary>Driving a form's own controls where a test cannot reach them by type: by designer name, a grid row click, a key.</summary>
Friend Module FormDriving
    ''' <summary>
    ''' Reads a non-public instance property by designer name; BindingFlags.NonPublic reaches the
    ''' Friend properties VB makes for designer controls. The result is used late-bound, and an
    ''' unknown name fails on GetValue with NullReferenceException.
    ''' </summary>
    Function Ctl(ByVal f As Form, ByVal name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>Clicks (or double-clicks) the row whose column 1 shows text, as the user would.</summary>
    Sub ClickRow(ByVal grid As DataGridView, ByVal text As String, Optional ByVal twice As Boolean = False)
        ' Column 1 is the second column. Only the first matching row is clicked, and the sub
        ' returns right after raising the event.
        For Each row As DataGridViewRow In grid.Rows
            If CStr(row.Cells(1).Value) = text Then Raise(grid, If(twice, "OnCellDoubleClick", "OnCellClick"), New DataGridViewCellEventArgs(1, row.Index)) : Return
        Next
        ' Reached only when no row shows the text, so a test stops here instead of acting on the
        ' wrong row.
        Throw New ArgumentException("no row " & text)
    End Sub

    ''' <summary>Brings the button's tab page to the front (a hidden button takes no click) and clicks it.</summary>
    Sub Press(ByVal button As Button)
        ' The button must sit directly on a TabPage inside a TabControl, otherwise the conversions
        ' fail.
        Dim page As TabPage = button.Parent
        CType(page.Parent, TabControl).SelectedTab = page
        ' Lets the tab switch be processed so the button is visible before PerformClick.
        Application.DoEvents()
        button.PerformClick()
    End Sub

    ''' <summary>Presses a key in a control as the keyboard does: its form sees the key first only when KeyPreview is on.</summary>
    Sub PressKey(ByVal target As Control, ByVal key As Keys)
        ' Builds a WM_KEYDOWN (&H100) message for the key and hands it to the control's
        ' ProcessKeyMessage. This is the same entry the message loop uses. Reading Handle creates
        ' the handle if the control has none yet.
        target.GetType().GetMethod("ProcessKeyMessage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Message.Create(target.Handle, &H100, New IntPtr(key), IntPtr.Zero)})
    End Sub

    Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        ' The method is looked up by the runtime type of args, so args must have exactly the
        ' parameter type of the On... method: DataGridViewCellEventArgs for OnCellClick, EventArgs
        ' for OnActivated.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    Function Unique(ByVal prefix As String) As String
        ' Adds eight hex digits of a new GUID to the prefix, e.g. "u" plus 8 characters. Names
        ' differ between runs, so rows left in the database do not collide.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    Sub AllRights()
        ' Fills slots 0 to 41. xUnit makes a new test-class instance per test, so each constructor
        ' call resets these globals before every test.
        For i = 0 To 41 : 权限(i) = 1 : Next
        帐号类型 = 1
        用户帐号 = "admin"
    End Sub
End Module

Public Class DataFormsTests
    Public Sub New()
        AllRights()
    End Sub

    <Fact>
    Public Sub 颜色_buttons_show_their_captions()
        Assert.Equal("添加", Open(Of 颜色)().AxCandyButton4.Text)
    End Sub

    <Fact>
    Public Sub 颜色_adds_a_colour_refuses_its_code_twice_edits_and_deletes_it()
        Dim f = Open(Of 颜色)()
        ' code2 replaces code in the edit, so the final count checks both codes.
        Dim code = Unique("ys"), code2 = Unique("ys")
        f.TextBox3.Text = code : f.TextBox4.Text = "红"
        Press(f.AxCandyButton4)
        Assert.Equal("红", Sql("select mc from systemys where 颜色名称=@p0", code))

        f.TextBox3.Text = code : f.TextBox4.Text = "又红"
        Assert.Equal({"此颜色编号已经存在！"}, Answering(Sub() Press(f.AxCandyButton4)))
        Assert.Equal(1, CInt(Sql("select count(*) from systemys where 颜色名称=@p0", code)))

        ClickRow(f.DataGridView1, code)
        f.TextBox6.Text = code2 : f.TextBox2.Text = "深红"
        Assert.Equal({"修改成功！"}, Answering(Sub() Press(f.AxCandyButton3)))
        Assert.Equal("深红", Sql("select mc from systemys where 颜色名称=@p0", code2))

        ClickRow(f.DataGridView1, code2)
        Press(f.AxCandyButton7)
        Assert.Equal(0, CInt(Sql("select count(*) from systemys where 颜色名称 in (@p0,@p1)", code, code2)))
        f.Close()
    End Sub

    <Fact>
    Public Sub 部门设置_takes_no_Enter_from_a_restricted_account_and_keeps_系统管理_closed_after_an_add()
        Dim plain = Unique("n"), added = Unique("n")
        ' The 系统管理 row gets an id one below the lowest id present, or 0 on an empty table.
        Sql("insert into systembumen(id,部门名称) select coalesce(min(id),1)-1,'系统管理' from systembumen")
        Sql("insert into systembumen(部门名称) values(@p0)", plain)
        Try
            Dim f = Open(Of 部门设置)()
            帐号类型 = 0
            ' With account type 0, Enter must add nothing, as the Null check below proves.
            f.TextBox4.Text = added
            PressKey(f.TextBox4, Keys.Enter)
            Assert.Null(Sql("select id from systembumen where 部门名称=@p0", added))
            帐号类型 = 1
            ClickRow(f.DataGridView1, plain)
            Press(f.AxCandyButton4)
            ' After the add, TextBox1 shows 系统管理 and both tab pages are off the tab control, so
            ' their Parent is Nothing.
            Assert.Equal("系统管理", f.TextBox1.Text)
            Assert.Null(f.TabPage3.Parent)
            Assert.Null(f.TabPage4.Parent)
            f.Close()
        Finally
            ' Runs even when an assertion fails, deleting the 系统管理 row and both test names.
            Sql("delete from systembumen where 部门名称 in ('系统管理',@p0,@p1)", plain, added)
        End Try
    End Sub

    ''' <summary>部门设置, 仓库管理, 布料分类 and 材料分类 share one shape: TextBox4 + Enter or AxCandyButton4 add, TextBox2 + AxCandyButton3 rename, AxCandyButton7 delete.</summary>
    <Theory>
    <InlineData("部门设置", "systembumen", "部门名称")>
    <InlineData("仓库管理", "systemckfl", "仓库分类名称")>
    <InlineData("布料分类", "systemblmc", "布料分类名称")>
    <InlineData("材料分类", "systemclmc", "材料分类名称")>
    Public Sub Name_form_adds_on_Enter_refuses_a_name_twice_renames_and_deletes(ByVal form As String, ByVal table As String, ByVal column As String)
        ' Calls Open(Of T) by reflection on the type named 管理系统.<form> from the application
        ' assembly. An unknown name leaves GetType Nothing, and MakeGenericMethod then throws.
        Dim f As Form = GetType(TestSupport).GetMethod("Open").MakeGenericMethod(GetType(颜色).Assembly.GetType("管理系统." & form)).Invoke(Nothing, Nothing)
        Dim name = Unique("n"), renamed = Unique("r")
        ' table and column come only from the InlineData values.
        Dim count = Function(n As String) CInt(Sql("select count(*) from " & table & " where " & column & "=@p0", n))
        Ctl(f, "TextBox4").Text = name
        PressKey(Ctl(f, "TextBox4"), Keys.Enter)
        Assert.Equal(1, count(name))

        Ctl(f, "TextBox4").Text = name
        Dim shown = Answering(Sub() Press(Ctl(f, "AxCandyButton4")))
        ' Exactly one message is expected, matched on a shared fragment because the wording
        ' differs per form.
        Assert.Contains("已经存在", Assert.Single(shown))
        Assert.Equal(1, count(name))

        ClickRow(Ctl(f, "DataGridView1"), name)
        Ctl(f, "TextBox2").Text = renamed
        Assert.Equal({"修改成功！"}, Answering(Sub() Press(Ctl(f, "AxCandyButton3"))))
        Assert.Equal(0, count(name))
        Assert.Equal(1, count(renamed))

        ClickRow(Ctl(f, "DataGridView1"), renamed)
        Press(Ctl(f, "AxCandyButton7"))
        Assert.Equal(0, count(renamed))
        f.Close()
    End Sub
End Class
