' Stand-in for the ActiveX button 工程1.CandyButton (Ax工程1.AxCandyButton), which cannot be hosted here:
' a plain WinForms button that raises ClickEvent when it is clicked. OcxState is kept but not read: once sited
' on its form (EndInit), the button takes its caption from the form's resources under "<Name>.Text", where
' the form's .resx holds such an entry.
Namespace Ax工程1
    Public Class AxCandyButton
        Inherits Button
        Implements System.ComponentModel.ISupportInitialize

        Public Event ClickEvent As EventHandler

        Public Property OcxState As AxHost.State

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent ClickEvent(Me, e)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Dim form As Form = FindForm()
            If form Is Nothing OrElse form.GetType().Assembly.GetManifestResourceInfo(form.GetType().FullName & ".resources") Is Nothing Then Exit Sub
            Dim caption As String = New System.ComponentModel.ComponentResourceManager(form.GetType()).GetString(Name & ".Text")
            If caption IsNot Nothing Then Text = caption
        End Sub
    End Class
End Namespace
