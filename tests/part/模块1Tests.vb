''' <summary>
''' Checks two helpers. `格式化编号` upper-cases the prefix and pads the given number plus one to eight
''' digits, keeping longer numbers whole (41 gives CG00000042, 123456788 gives TH123456789). `重量价钱`
''' returns True after showing its message for a non-number, and False for a number or empty text.
''' </summary>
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
End Class
