''' <summary>
''' Edits the [product] name in the third licence file, which Timer2 of 主程序 shows as the window
''' title once the software is registered.
''' </summary>
Public Class 修改系统信息

    Private Sub 修改系统信息_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = GetINI("product", "name", "", Environ("windir") & "\system32\SHELLO.dll")
    End Sub

    Private Sub AxCandyButton1_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCandyButton1.ClickEvent
        If Len(TextBox1.Text.Trim) = 0 Then
            MsgBox("请输入系统名称！", MsgBoxStyle.Information, "提示")
            TextBox1.Focus()
            Exit Sub
        End If
        WriteINI("product", "name", TextBox1.Text.Trim, Environ("windir") & "\system32\SHELLO.dll")
        writeusercz("修改系统名称：" & TextBox1.Text.Trim)
        MsgBox("修改成功！", MsgBoxStyle.Information, "提示")
    End Sub
End Class
