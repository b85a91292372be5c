''' <summary>
''' About window: on load, `Label2` shows the running assembly's version after "版本：", and
''' `AxCandyButton1` closes the window.
''' </summary>
Public Class 关于

    Private Sub 关于_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "版本：" & Me.GetType().Assembly.GetName().Version.ToString()
    End Sub

    Private Sub AxCandyButton1_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxCandyButton1.ClickEvent
        Me.Close()
    End Sub
End Class
