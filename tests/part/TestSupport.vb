''' <summary>
''' What the tests share: the database the program's config.ini names, and answering the message boxes a form shows
''' the way a user would (each box is closed as soon as it is up, and its text is kept).
''' </summary>
Public Module TestSupport
    Public ReadOnly ConfigPath As String = Application.StartupPath & "\config.ini"

    Public Function Connect() As SqlConnection
        Dim conn As New SqlConnection("server=" & GetINI("system", "ip", "", ConfigPath) & ";database=" & GetINI("system", "db", "", ConfigPath) & ";uid=" & GetINI("system", "uid", "", ConfigPath) & ";pwd=" & GetINI("system", "pwd", "", ConfigPath) & ";")
        conn.Open()
        Return conn
    End Function

    ''' <summary>Runs one statement whose values are @p0, @p1, ... and returns the first column of the first row.</summary>
    Public Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As Object
        Using conn = Connect(), cmd As New SqlCommand(text, conn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Runs action and closes every message box it shows; returns their texts in order. Input boxes are
    ''' given the texts of inputs in turn.
    ''' </summary>
    Public Function Answering(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK, Optional ByVal inputs As String() = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim typed As Integer = 0
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                        f.DialogResult = answer
                        Exit For
                    End If
                    If f.Modal AndAlso inputs IsNot Nothing AndAlso typed < inputs.Length Then
                        For Each box In f.Controls.OfType(Of TextBox)()
                            box.Text = inputs(typed)
                            typed += 1
                            f.AcceptButton.PerformClick()
                            Exit Sub
                        Next
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Opens a form as the main window does (Load runs on Show) and lets it handle its messages.</summary>
    Public Function Open(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module
