''' <summary>
''' The reverse of 主程序_Load's licence check: shows this computer's code, and only a key equal to
''' 加密(code) writes the three [reg] files under the Windows folder and sets 是否注册成功.
''' </summary>
Public Class 软件注册

    Private Sub 软件注册_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The code is a number made from this computer's name, so each computer needs its own key.
        Dim code As Decimal = 0
        For Each c As Char In System.Net.Dns.GetHostName()
            code = (code * 31 + AscW(c)) Mod 100000000
        Next
        TextBox1.Text = code
    End Sub

    Private Sub AxCandyButton1_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCandyButton1.ClickEvent
        ' The key is compared as 主程序_Load compares it; text that is no number is refused first.
        If Not IsNumeric(TextBox2.Text.Trim) OrElse 加密(Val(TextBox1.Text)) <> TextBox2.Text.Trim Then
            MsgBox("注册码不正确！", MsgBoxStyle.Information, "提示")
            TextBox2.Focus()
            Exit Sub
        End If
        WriteINI("reg", "code", TextBox1.Text, Environ("windir") & "\system\SHELLREG.dll")
        WriteINI("reg", "code", TextBox1.Text, Environ("windir") & "\system32\mszc.dll")
        WriteINI("reg", "code", TextBox2.Text.Trim, Environ("windir") & "\system32\SHELLO.dll")
        是否注册成功 = True
        MsgBox("注册成功！", MsgBoxStyle.Information, "提示")
        Me.Close()
    End Sub
End Class
