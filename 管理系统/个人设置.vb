Imports System.Data.SqlClient

Public Class 个人设置

    ''' <summary>
    ''' Puts the cursor in the old-password box each time the form is activated, so typing starts
    ''' there.
    ''' </summary>
    Private Sub 个人设置_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TextBox3.Focus()
    End Sub

    ''' <summary>
    ''' Pressing Enter runs the same password-change sequence as the button handler below: check
    ''' that both boxes are filled, confirm config.ini exists, compare the old password with
    ''' systemuser, then write the new one. The two copies must be edited together.
    ''' </summary>
    Private Sub 个人设置_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Both inputs are trimmed before this check, so a box holding only spaces counts as
            ' empty. The trimmed text is also what gets compared and stored.
            If Len(TextBox3.Text.Trim) = 0 Then
                MsgBox("请输入旧密码！", MsgBoxStyle.Information, "提示")
                TextBox3.Focus()
                Exit Sub
            End If
            If Len(TextBox2.Text.Trim) = 0 Then
                MsgBox("请输入新密码！", MsgBoxStyle.Information, "提示")
                TextBox2.Focus()
                Exit Sub
            End If
            Dim path As String
            path = Application.StartupPath & "\config.ini"
            ' Dir returns an empty string when no normal file matches the path, so no connection
            ' string is built when the config file is absent.
            If Dir(path, FileAttribute.Normal) = "" Then '文件存在吗？
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If

            ' Server, database, login and password all come from the [system] section of
            ' config.ini. A missing key yields the empty default passed to GetINI.
            Dim _mycon As New SqlConnection("server=" & GetINI("system", "ip", "", path) & _
                  ";database=" & GetINI("system", "db", "", path) & ";uid=" & GetINI("system", "uid", "", path) & ";pwd=" & GetINI("system", "pwd", "", path) & _
                  ";")
            Dim sc As SqlCommand
            Dim sr As SqlDataReader

            ' The account from TextBox1 is bound as a parameter rather than concatenated into the
            ' SQL text.
            Dim scons As New SqlClient.SqlCommand("select * from systemuser where 用户帐号=@account", _mycon)
            scons.Parameters.AddWithValue("@account", TextBox1.Text.Trim)
            _mycon.Open()
            sr = scons.ExecuteReader
            ' Each returned row's password must equal the typed old password, and one mismatch
            ' ends the handler before any update. If no row matches the account, the loop body
            ' never runs and the update still goes ahead.
            While sr.Read
                If sr("password") <> TextBox3.Text.Trim Then
                    MsgBox("你的旧密码不正确！", MsgBoxStyle.Information, "提示")
                    sr.Close()
                    _mycon.Close()
                    Exit Sub
                End If
            End While
            sr.Close()
            _mycon.Close()

            ' A second connection is used for the update, opened only after the reader and its
            ' connection have been closed.
            Dim mycon As New SqlConnection("server=" & GetINI("system", "ip", "", path) & _
                   ";database=" & GetINI("system", "db", "", path) & ";uid=" & GetINI("system", "uid", "", path) & ";pwd=" & GetINI("system", "pwd", "", path) & _
                   ";")
            Dim strupdate As String = "update [systemuser] set password=@password where 用户帐号=@account"
            sc = New SqlCommand(strupdate, mycon)
            sc.Parameters.AddWithValue("@password", TextBox2.Text.Trim)
            sc.Parameters.AddWithValue("@account", TextBox1.Text.Trim)
            mycon.Open()
            ' The affected-row count is not read, so the success message appears whether or not a
            ' row changed.
            sc.ExecuteNonQuery()
            ' Records the change through writeusercz, then clears both password boxes so the old
            ' and new values do not stay on screen.
            writeusercz("修改了密码 ")
            TextBox2.Text = ""
            TextBox3.Text = ""
            mycon.Close()
            MsgBox("修改成功！", MsgBoxStyle.Information, "提示")
        End If
    End Sub

    Private Sub 个人设置_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 用户帐号 supplies the account that keys both the lookup and the update. TextBox1 is not
        ' cleared after a change.
        TextBox1.Text = 用户帐号
    End Sub

    ''' <summary>
    ''' Same sequence as the Enter-key path in the KeyDown handler.
    ''' </summary>
    Private Sub AxCandyButton4_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCandyButton4.ClickEvent
        If Len(TextBox3.Text.Trim) = 0 Then
            MsgBox("请输入旧密码！", MsgBoxStyle.Information, "提示")
            TextBox3.Focus()
            Exit Sub
        End If
        If Len(TextBox2.Text.Trim) = 0 Then
            MsgBox("请输入新密码！", MsgBoxStyle.Information, "提示")
            TextBox2.Focus()
            Exit Sub
        End If
        Dim path As String
        path = Application.StartupPath & "\config.ini"
        If Dir(path, FileAttribute.Normal) = "" Then '文件存在吗？
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If

        Dim _mycon As New SqlConnection("server=" & GetINI("system", "ip", "", path) & _
                ";database=" & GetINI("system", "db", "", path) & ";uid=" & GetINI("system", "uid", "", path) & ";pwd=" & GetINI("system", "pwd", "", path) & _
                ";")
        Dim sc As SqlCommand
        Dim sr As SqlDataReader

        Dim scons As New SqlClient.SqlCommand("select * from systemuser where 用户帐号=@account", _mycon)
        scons.Parameters.AddWithValue("@account", TextBox1.Text.Trim)
        _mycon.Open()
        sr = scons.ExecuteReader
        While sr.Read
            If sr("password") <> TextBox3.Text.Trim Then
                MsgBox("你的旧密码不正确！", MsgBoxStyle.Information, "提示")
                sr.Close()
                _mycon.Close()
                Exit Sub
            End If
        End While
        sr.Close()
        _mycon.Close()


        Dim mycon As New SqlConnection("server=" & GetINI("system", "ip", "", path) & _
               ";database=" & GetINI("system", "db", "", path) & ";uid=" & GetINI("system", "uid", "", path) & ";pwd=" & GetINI("system", "pwd", "", path) & _
               ";")
        Dim strupdate As String = "update [systemuser] set password=@password where 用户帐号=@account"
        sc = New SqlCommand(strupdate, mycon)
        sc.Parameters.AddWithValue("@password", TextBox2.Text.Trim)
        sc.Parameters.AddWithValue("@account", TextBox1.Text.Trim)
        mycon.Open()
        sc.ExecuteNonQuery()
        writeusercz("修改了密码 ")
        TextBox2.Text = ""
        TextBox3.Text = ""
        mycon.Close()
        MsgBox("修改成功！", MsgBoxStyle.Information, "提示")

    End Sub

    ''' <summary>
    ''' Sets the form back to 236 by 180 on every resize, which keeps its size fixed.
    ''' </summary>
    Private Sub 个人设置_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Width = 236
        Me.Height = 180
    End Sub
End Class
