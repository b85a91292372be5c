' Shared state and helpers: connection settings come from config.ini beside the executable through
' the Win32 profile-string API. Each database routine builds its own SqlConnection from the system
' section keys ip, db, uid and pwd, runs one query and closes it. Results are stored in public
' module fields, such as the permission arrays, the document number counters and the account
' fields, which other code reads later. A loader such as systemqx or 读取编号 must run before those
' fields hold data. Small helpers check numeric text input and format document numbers.
Imports System.Data.SqlClient
Module 模块1
    Public scdid As Integer
    Public recordid As Integer
    Public 打印记录的id As Integer
    ''' <summary>
    ''' ANSI variants. The caller supplies a preallocated string buffer and its size. The return
    ''' value is the count of characters copied into the buffer.
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Public 帐号类型 As Integer = 0 '权限分为0,1,2。0最高，1其次，2最低
    Public 用户帐号 As String = "未知"
    Public 何种方式关闭数据连接设置窗口 As Integer = 0 ' 0无反应，1表示数据连接成功，2表示数据连接不成功 则应该退出程序
    Public 是数据库连接管理员 As Boolean = False
    ''' <summary>
    ''' Last-used number for each document kind, filled by 读取编号 from table systembh. 格式化编号 turns one
    ''' of them into the next code by adding 1.
    ''' </summary>
    Public 采购进仓编号 As Decimal
    Public 采购退货编号 As Decimal
    Public 出仓编号 As Decimal
    Public 客户退货编号 As Decimal
    Public 内部退货编号 As Decimal
    Public 生产单编号 As Decimal
    ''' <summary>
    ''' Returns the value of key AppName in section Section of FileName, or lpDefault when the key
    ''' is missing.
    ''' </summary>
    Public Function GetINI(ByVal Section As String, _
    ByVal AppName As String, _
    ByVal lpDefault As String, _
    ByVal FileName As String) As String '读取INI文件
        Dim strTemp As String
        ' The buffer is 256 spaces, so the API can copy at most 255 characters plus its
        ' terminating null.
        strTemp = Space(256)
        LSet(strTemp, 256)
        GetPrivateProfileString(Section, AppName, lpDefault, strTemp, Len(strTemp), FileName)
        GetINI = Left(strTemp, InStr(strTemp, Chr(0)) - 1)
    End Function
    ''' <summary>
    ''' Despite its parameter name, lpDefault is the value that gets written. The result is whatever
    ''' WritePrivateProfileString returns.
    ''' </summary>
    Public Function WriteINI(ByVal Section As String, _
      ByVal AppName As String, _
      ByVal lpDefault As String, _
      ByVal FileName As String) As Long
        WriteINI = WritePrivateProfileString(Section, AppName, lpDefault, FileName)
    End Function
    ''' <summary>
    ''' Returns True only when a character other than a digit or "." is found, after showing strerr
    ''' and focusing box. An empty str1 returns False, the default Boolean.
    ''' </summary>
    Public Function 重量价钱(ByVal str1 As String, ByVal box As TextBox, ByVal strerr As String) As Boolean
        If Len(str1) = 0 Then Exit Function
        Dim i As Integer
        For i = 1 To Len(str1)
            ' Each character is tested on its own. "12.5" passes every test and the function
            ' returns False. "12a" stops at "a", shows strerr and returns True.
            If Not IsNumeric(Mid(str1, i, 1)) And Mid(str1, i, 1) <> "." Then
                MsgBox(strerr, vbInformation + vbOKOnly, "提示")
                box.Focus()
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Inserts one row into systemcz with the current account name, the local time as text and the
    ''' description strs. There is no error handler, so a failed open or insert propagates to the
    ''' caller.
    ''' </summary>
    Public Sub writeusercz(strs As String)  '写帐号操作记录
        Dim myini As String
        myini = Application.StartupPath & "\config.ini"
        If Dir(myini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim con As SqlConnection
        Dim scm As SqlCommand
        Dim sqlstr As String
        con = New SqlConnection("server=" & GetINI("system", "ip", "", myini) & _
            ";database=" & GetINI("system", "db", "", myini) & _
           ";uid=" & GetINI("system", "uid", "", myini) & _
            ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        sqlstr = "INSERT INTO systemcz(username,time,cz) VALUES(@username,@time,@cz)"
        scm = New SqlCommand(sqlstr, con)
        scm.Parameters.AddWithValue("@username", If(用户帐号, ""))
        ' The time is stored as the string form of Now, so its format follows the machine's
        ' regional settings.
        scm.Parameters.AddWithValue("@time", CStr(Now))
        scm.Parameters.AddWithValue("@cz", If(strs, ""))
        con.Open()
        scm.ExecuteNonQuery()
        con.Close()
    End Sub
    ''' <summary>
    ''' When strs is True, reads row id=1 of systemcls. A nonzero cls ends the whole application,
    ''' after a notice if the msgbox column equals 1. When strs is False, nothing happens.
    ''' </summary>
    Public Sub systemcls(strs As Boolean)
        If strs Then
            ' With Resume Next, a failed open or a missing row lets execution fall through to the
            ' following lines. Any error is shown once at the end through Err.
            On Error Resume Next
            Dim myini As String
            myini = Application.StartupPath & "\config.ini"
            If Dir(myini) = "" Then
                MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
                Exit Sub
            End If
            Dim con As SqlConnection
            Dim scm As SqlCommand
            Dim dr As SqlDataReader
            con = New SqlConnection("server=" & GetINI("system", "ip", "", myini) & _
                ";database=" & GetINI("system", "db", "", myini) & _
                ";uid=" & GetINI("system", "uid", "", myini) & _
                ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
            scm = New SqlCommand("select * from systemcls where id=1 ", con)
            Dim index As Integer
            index = 0
            con.Open()
            dr = scm.ExecuteReader()
            dr.Read()
            If dr("cls") <> 0 Then
                If index = 0 Then
                    If dr("msgbox") = 1 Then
                        MsgBox("无法连接，服务器已关闭！", MsgBoxStyle.Information, "提示")
                    End If
                    index = 1
                    ' The reader and connection are closed before End terminates the process.
                    dr.Close()
                    con.Close()
                    End
                End If
            End If
            dr.Close()
            con.Close()

            If Err.Number > 0 Then MsgBox(Err.Description)
        End If
    End Sub
    ''' <summary>
    ''' Entries 1 to 40 hold permission flags. The loaders in this module do not fill entries 0 and
    ''' 41.
    ''' </summary>
    Public 权限(41) As Integer
    ''' <summary>
    ''' Same layout as 权限 but filled by systemqx2, so a second account's flags can be held without
    ''' overwriting 权限.
    ''' </summary>
    Public 权限设置(41) As Integer
    Public 需要重新更新菜单项权限 As Boolean = False
    Public 需要重新更新菜单项权限帐号 As String = ""
    ''' <summary>
    ''' Loads the systemuser row whose id matches into 权限. The id is appended directly into the SQL
    ''' text.
    ''' </summary>
    Public Sub systemqx(id As Integer)
        ' Under Resume Next, a missing row or column leaves the affected entries with their
        ' previous values. The error is reported after the connection closes.
        On Error Resume Next
        Dim myini As String
        myini = Application.StartupPath & "\config.ini"
        If Dir(myini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim con As SqlConnection
        Dim scm As SqlCommand
        Dim dr As SqlDataReader
        con = New SqlConnection("server=" & GetINI("system", "ip", "", myini) & _
            ";database=" & GetINI("system", "db", "", myini) & _
            ";uid=" & GetINI("system", "uid", "", myini) & _
            ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        scm = New SqlCommand("select * from systemuser where id= " & id, con)
        con.Open()
        dr = scm.ExecuteReader()
        ' Columns a1 to j4 map in order, four per letter: a1..a4 go to 1..4, b1 goes to 5, and so
        ' on up to j4 at 40. Example: c3 is the third column of the third group, so it goes to
        ' 8+3=11.
        dr.Read()
        权限(1) = dr("a1")
        权限(2) = dr("a2")
        权限(3) = dr("a3")
        权限(4) = dr("a4")
        权限(5) = dr("b1")
        权限(6) = dr("b2")
        权限(7) = dr("b3")
        权限(8) = dr("b4")
        权限(9) = dr("c1")
        权限(10) = dr("c2")
        权限(11) = dr("c3")
        权限(12) = dr("c4")
        权限(13) = dr("d1")
        权限(14) = dr("d2")
        权限(15) = dr("d3")
        权限(16) = dr("d4")
        权限(17) = dr("e1")
        权限(18) = dr("e2")
        权限(19) = dr("e3")
        权限(20) = dr("e4")
        权限(21) = dr("f1")
        权限(22) = dr("f2")
        权限(23) = dr("f3")
        权限(24) = dr("f4")
        权限(25) = dr("g1")
        权限(26) = dr("g2")
        权限(27) = dr("g3")
        权限(28) = dr("g4")
        权限(29) = dr("h1")
        权限(30) = dr("h2")
        权限(31) = dr("h3")
        权限(32) = dr("h4")
        '其他权限
        权限(33) = dr("i1")
        权限(34) = dr("i2")
        权限(35) = dr("i3")
        权限(36) = dr("i4")
        权限(37) = dr("j1")
        权限(38) = dr("j2")
        权限(39) = dr("j3")
        权限(40) = dr("j4")
        dr.Close()
        con.Close()
        If Err.Number > 0 Then MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Same query and column mapping as systemqx, but the flags go into 权限设置.
    ''' </summary>
    Public Sub systemqx2(id As Integer)
        On Error Resume Next
        Dim myini As String
        myini = Application.StartupPath & "\config.ini"
        If Dir(myini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim con As SqlConnection
        Dim scm As SqlCommand
        Dim dr As SqlDataReader
        con = New SqlConnection("server=" & GetINI("system", "ip", "", myini) & _
            ";database=" & GetINI("system", "db", "", myini) & _
            ";uid=" & GetINI("system", "uid", "", myini) & _
            ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        scm = New SqlCommand("select * from systemuser where id= " & id, con)
        con.Open()
        dr = scm.ExecuteReader()
        dr.Read()
        权限设置(1) = dr("a1")
        权限设置(2) = dr("a2")
        权限设置(3) = dr("a3")
        权限设置(4) = dr("a4")
        权限设置(5) = dr("b1")
        权限设置(6) = dr("b2")
        权限设置(7) = dr("b3")
        权限设置(8) = dr("b4")
        权限设置(9) = dr("c1")
        权限设置(10) = dr("c2")
        权限设置(11) = dr("c3")
        权限设置(12) = dr("c4")
        权限设置(13) = dr("d1")
        权限设置(14) = dr("d2")
        权限设置(15) = dr("d3")
        权限设置(16) = dr("d4")
        权限设置(17) = dr("e1")
        权限设置(18) = dr("e2")
        权限设置(19) = dr("e3")
        权限设置(20) = dr("e4")
        权限设置(21) = dr("f1")
        权限设置(22) = dr("f2")
        权限设置(23) = dr("f3")
        权限设置(24) = dr("f4")
        权限设置(25) = dr("g1")
        权限设置(26) = dr("g2")
        权限设置(27) = dr("g3")
        权限设置(28) = dr("g4")
        权限设置(29) = dr("h1")
        权限设置(30) = dr("h2")
        权限设置(31) = dr("h3")
        权限设置(32) = dr("h4")
        '其他权限
        权限设置(33) = dr("i1")
        权限设置(34) = dr("i2")
        权限设置(35) = dr("i3")
        权限设置(36) = dr("i4")
        权限设置(37) = dr("j1")
        权限设置(38) = dr("j2")
        权限设置(39) = dr("j3")
        权限设置(40) = dr("j4")
        dr.Close()
        con.Close()
        If Err.Number > 0 Then MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Averages column dj over the systemcgjc rows whose ys equals strs and whose jclx is 0.
    ''' Returns 0 when no row matches.
    ''' </summary>
    Public Function 采购平均价(strs As String) As Decimal
        Dim myini As String = Application.StartupPath & "\config.ini"
        If Dir(myini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            ' Exit Function here returns 0, the default Decimal.
            Exit Function
        End If
        Dim jishu As Integer
        Dim p As Decimal
        Dim con As SqlConnection
        Dim scm As SqlCommand
        Dim dr As SqlDataReader
        Dim str As String

        con = New SqlConnection("server=" & GetINI("system", "ip", "", myini) & _
            ";database=" & GetINI("system", "db", "", myini) & _
            ";uid=" & GetINI("system", "uid", "", myini) & _
            ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        str = "select * from systemcgjc where ys=@ys and jclx=0"
        scm = New SqlCommand(str, con)
        scm.Parameters.AddWithValue("@ys", If(strs, ""))
        con.Open()
        dr = scm.ExecuteReader()
        Do While dr.Read()
            ' Val reads only the leading number of the value's text. Text that does not start with
            ' a digit adds 0 but is still counted in jishu.
            p = p + Val(dr("dj"))
            jishu = jishu + 1
        Loop
        dr.Close()
        con.Close()
        If jishu = 0 Then
            采购平均价 = 0
        Else
            ' Example: prices 10, 12 and 14 give p = 36 and jishu = 3, so the result is 12.
            p = p / jishu
            采购平均价 = p
        End If
    End Function

    ''' <summary>
    ''' Copies the first row of systembh into the six number fields. Any further rows are not read.
    ''' </summary>
    Public Sub 读取编号()
        On Error Resume Next
        Dim myini As String
        myini = Application.StartupPath & "\config.ini"
        If Dir(myini) = "" Then
            MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误")
            Exit Sub
        End If
        Dim con As SqlConnection
        Dim scm As SqlCommand
        Dim dr As SqlDataReader
        con = New SqlConnection("server=" & GetINI("system", "ip", "", myini) & _
            ";database=" & GetINI("system", "db", "", myini) & _
            ";uid=" & GetINI("system", "uid", "", myini) & _
            ";pwd=" & GetINI("system", "pwd", "", myini) & ";")
        scm = New SqlCommand("select * from systembh ", con)
        con.Open()
        dr = scm.ExecuteReader()
        dr.Read()
        采购进仓编号 = dr("cgj")
        采购退货编号 = dr("cgt")
        出仓编号 = dr("cc")
        客户退货编号 = dr("thk")
        内部退货编号 = dr("thm")
        生产单编号 = dr("scd")
        dr.Close()
        con.Close()
        If Err.Number > 0 Then MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Builds the next document code: the prefix aa in upper case, then bb+1 left-padded with zeros
    ''' to 8 characters. Example: aa "cgj" and bb 41 give 42, so cha is 6 and the result is
    ''' "CGJ00000042". When bb+1 already has 8 or more characters, cha is zero or negative, the loop
    ''' does not run and no zeros are added.
    ''' </summary>
    Public Function 格式化编号(ByVal aa As String, ByVal bb As Decimal) As String
        Dim cha As Integer
        cha = 8 - Len((bb + 1).ToString)
        格式化编号 = UCase(aa)
        Dim i As Integer
        For i = 1 To cha
            格式化编号 = 格式化编号 & "0"
        Next
        格式化编号 = 格式化编号 & (bb + 1).ToString
    End Function
    ''' <summary>
    ''' No return type is declared, so the result is an Object. Int truncates the scaled sum toward
    ''' negative infinity before the final multiplication.
    ''' </summary>
    Public Function 加密(aa As Decimal)
        加密 = Int((aa + 19840526) / 2006 * 7) * 19840526
    End Function
    Public 是否注册成功 As Boolean = False
    Public 不用弹出询问退出 As Boolean = False
End Module
