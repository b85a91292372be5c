Public Class 模块1Tests
    <Fact>
    Public Sub 格式化编号_pads_the_next_number_to_eight_digits_behind_the_prefix()
        Assert.Equal("CG00000042", 格式化编号("cg", 41))
        Assert.Equal("TH123456789", 格式化编号("th", 123456788))
    End Sub

    <Fact>
    Public Sub 重量价钱_refuses_a_non_number_with_its_message_and_passes_a_number_or_nothing()
        Dim box As New TextBox
        Dim refused As Boolean
        Dim shown = Answering(Sub() refused = 重量价钱("12a", box, "重量必须是数字"))
        Assert.True(refused)
        Assert.Equal({"重量必须是数字"}, shown)
        Assert.False(重量价钱("12.5", box, "x"))
        Assert.False(重量价钱("", box, "x"))
    End Sub

    <Fact>
    Public Sub GetINI_gives_the_default_for_a_missing_key_and_reads_back_what_WriteINI_wrote()
        Dim file = Application.StartupPath & "\ini-test.ini"
        IO.File.Delete(file.Replace("\", "/"))
        Assert.Equal("none", GetINI("system", "ip", "none", file))
        WriteINI("system", "ip", "10.1.1.1", file)
        WriteINI("reg", "code", "42", file)
        WriteINI("system", "ip", "127.0.0.1", file)
        Assert.Equal("127.0.0.1", GetINI("system", "ip", "none", file))
        Assert.Equal("42", GetINI("reg", "code", "", file))
        Assert.Equal("none", GetINI("reg", "ip", "none", file))
    End Sub
End Class
