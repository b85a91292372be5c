' Shows one record of the systemscd table, chosen by 打印记录的id, in a Crystal Reports viewer, and
' lets the user zoom, print and page through it. Each time the window is activated, the handler
' builds a connection string from config.ini and fills a DataSet as the report's data source. It
' then reads the same row again with a data reader and writes its columns into named text objects
' of Section2. 打印记录的id must hold a nonzero value before activation, and config.ini must exist, or
' the window closes. The toolbar handlers only forward to the viewer.
Imports System.Data.SqlClient
Public Class 报表指定生产单

    ''' <summary>
    ''' Returns True at the first MDI child whose Name matches t.Name under the Is operator,
    ''' otherwise False; with no MDI children the loop runs from 0 to -1 and so never executes.
    ''' </summary>
    Private Function frmExisted(ByVal t As Form) As Boolean
        Dim i As Integer
        Me.Refresh()
        For i = 0 To Me.MdiChildren.Length - 1
            If Me.MdiChildren(i).Name Is t.Name Then
                Return True

            End If
        Next
        Return False 'Default
    End Function

    ''' <summary>
    ''' Runs on every activation, not only the first, so the report, the DataSet and the reader
    ''' query are all rebuilt whenever the window regains focus.
    ''' </summary>
    Private Sub 打印指定生产单报表_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim rptobject As 系统报表 = New 系统报表
        Dim sn As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim ds As DataSet, rader As SqlDataReader

        ' The layout is loaded from the report folder beside the executable, and the loop below
        ' relies on its Section2 holding every TextN object it names.
        rptobject.FileName = Application.StartupPath & "\report\水晶报表指定生产单.rpt"
        ' With no record the window closes after the message, or its next activation would show it again.
        If 打印记录的id = 0 Then
            MsgBox("出错了，没有找到记录！", vbCritical, "错误")
            Me.Close()
            Exit Sub
        End If

        CrystalReportViewer1.DisplayGroupTree = False
        Dim configpath As String = Application.StartupPath & "\config.ini"
        Dim cnstr As String
        ' Without config.ini there is no connection information, so the window closes before
        ' opening any connection.
        If Dir(configpath) = "" Then MsgBox("没有找到配置文件！", MsgBoxStyle.Critical, "错误") : Me.Close() : Exit Sub

        ' The ip, db, uid and pwd keys of the system section are joined into a SQL Server
        ' connection string; a missing key gives the empty default and is joined as is.
        cnstr = "server=" & GetINI("system", "ip", "", configpath) & ";database=" & GetINI("system", "db", "", configpath) & ";uid=" & GetINI("system", "uid", "", configpath) & ";pwd=" & GetINI("system", "pwd", "", configpath) & ";"

        Dim conn As New SqlConnection(cnstr)
        Dim cmd As New SqlCommand("select * from systemscd where id=" & 打印记录的id, conn)
        Dim da As New SqlDataAdapter("select * from systemscd where id=" & 打印记录的id, conn)
        ds = New DataSet
        ' The connection is still closed here, so Fill opens and closes it on its own; the
        ' explicit Open comes only later, for the reader.
        da.Fill(ds, "systemscd")
        ' The DataSet serves the report's data source, while the reader loop below writes text
        ' objects directly.
        rptobject.SetDataSource(ds)

        CrystalReportViewer1.ReportSource = rptobject

        conn.Open()
        rader = cmd.ExecuteReader()
        ' Only the first row is used: Exit While ends the loop after one pass, and when no row
        ' matches, the body never runs and the text objects keep the layout's own text.
        While rader.Read
            sn = rptobject.Section2.ReportObjects("Text3")
            sn.Text = rader.Item("mc")

            sn = rptobject.Section2.ReportObjects("Text4")
            sn.Text = rader.Item("bh")

            sn = rptobject.Section2.ReportObjects("Text6")
            sn.Text = rader.Item("fzr")

            sn = rptobject.Section2.ReportObjects("Text9")
            sn.Text = rader.Item("szc")

            sn = rptobject.Section2.ReportObjects("Text13")
            sn.Text = rader.Item("yanse")

            sn = rptobject.Section2.ReportObjects("Text11")
            sn.Text = rader.Item("starttime")

            sn = rptobject.Section2.ReportObjects("Text100")
            sn.Text = rader.Item("endtime")

            sn = rptobject.Section2.ReportObjects("Text15")
            ' time gets the suffix 天, so a value of 7 shows as "7天".
            sn.Text = rader.Item("time") & "天"

            sn = rptobject.Section2.ReportObjects("Text19")
            sn.Text = rader.Item("cai1")

            sn = rptobject.Section2.ReportObjects("Text22")
            ' For this and each following field wrapped in a Len test, a unit goes on only when
            ' the value has length; caibl1 = "12.5" shows as "12.5%", while an empty value leaves
            ' the layout's text unchanged.
            If Len(rader.Item("caibl1")) > 0 Then
                sn.Text = rader.Item("caibl1") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text40")
            sn.Text = rader.Item("cai2")

            sn = rptobject.Section2.ReportObjects("Text42")
            If Len(rader.Item("caibl2")) > 0 Then
                sn.Text = rader.Item("caibl2") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text44")
            sn.Text = rader.Item("cai3")

            sn = rptobject.Section2.ReportObjects("Text46")
            If Len(rader.Item("caibl3")) > 0 Then
                sn.Text = rader.Item("caibl3") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text48")
            sn.Text = rader.Item("cai4")

            sn = rptobject.Section2.ReportObjects("Text50")
            If Len(rader.Item("caibl4")) > 0 Then
                sn.Text = rader.Item("caibl4") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text52")
            sn.Text = rader.Item("cai5")

            sn = rptobject.Section2.ReportObjects("Text54")
            If Len(rader.Item("caibl5")) > 0 Then
                sn.Text = rader.Item("caibl5") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text56")
            sn.Text = rader.Item("cai6")

            sn = rptobject.Section2.ReportObjects("Text58")
            If Len(rader.Item("caibl6")) > 0 Then
                sn.Text = rader.Item("caibl6") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text60")
            sn.Text = rader.Item("cai7")

            sn = rptobject.Section2.ReportObjects("Text62")
            If Len(rader.Item("caibl7")) > 0 Then
                sn.Text = rader.Item("caibl7") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text64")
            sn.Text = rader.Item("cai8")

            sn = rptobject.Section2.ReportObjects("Text66")
            If Len(rader.Item("caibl8")) > 0 Then
                sn.Text = rader.Item("caibl8") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text68")
            sn.Text = rader.Item("cai9")

            sn = rptobject.Section2.ReportObjects("Text70")
            If Len(rader.Item("caibl9")) > 0 Then
                sn.Text = rader.Item("caibl9") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text72")
            sn.Text = rader.Item("cai10")

            sn = rptobject.Section2.ReportObjects("Text74")
            If Len(rader.Item("caibl10")) > 0 Then
                sn.Text = rader.Item("caibl10") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text81")
            If Len(rader.Item("rse")) > 0 Then
                ' rse, zg, cljia and zjia take 元; clnum and cpnum take 公斤; rs and zs take %.
                sn.Text = rader.Item("rse") & "元"
            End If

            sn = rptobject.Section2.ReportObjects("Text83")
            If Len(rader.Item("zg")) > 0 Then
                sn.Text = rader.Item("zg") & "元"
            End If

            sn = rptobject.Section2.ReportObjects("Text85")
            If Len(rader.Item("rs")) > 0 Then
                sn.Text = rader.Item("rs") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text87")
            If Len(rader.Item("zs")) > 0 Then
                sn.Text = rader.Item("zs") & "%"
            End If

            sn = rptobject.Section2.ReportObjects("Text89")
            If Len(rader.Item("clnum")) > 0 Then
                sn.Text = rader.Item("clnum") & "公斤"
            End If

            sn = rptobject.Section2.ReportObjects("Text91")
            If Len(rader.Item("cljia")) > 0 Then
                sn.Text = rader.Item("cljia") & "元"
            End If

            sn = rptobject.Section2.ReportObjects("Text93")
            If Len(rader.Item("cpnum")) > 0 Then
                sn.Text = rader.Item("cpnum") & "公斤"
            End If

            sn = rptobject.Section2.ReportObjects("Text95")
            If Len(rader.Item("cpjia")) > 0 Then
                ' cpjia takes a per-ton unit, so 5000 shows as "5000元/吨".
                sn.Text = rader.Item("cpjia") & "元/吨"
            End If

            sn = rptobject.Section2.ReportObjects("Text97")
            ' bz is the only field with a fallback: an empty value shows as "无" rather than
            ' keeping the layout text.
            If Len(rader.Item("bz")) > 0 Then
                sn.Text = rader.Item("bz")
            Else
                sn.Text = "无"
            End If

            sn = rptobject.Section2.ReportObjects("Text23")
            If Len(rader.Item("zjia")) > 0 Then
                sn.Text = rader.Item("zjia") & "元"
            End If

            ' Redraws the viewer so the text written above appears before the loop exits.
            CrystalReportViewer1.Refresh()
            Exit While
        End While
        rader.Close()
        conn.Close()
    End Sub


    Private Sub CrystalReportViewer1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CrystalReportViewer1.Refresh()
    End Sub


    Private Sub 报表指定生产单_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These four entries are the zoom levels offered; the handler below turns the chosen text
        ' into a number.
        ToolStripComboBox1.Items.Add("25%")
        ToolStripComboBox1.Items.Add("50%")
        ToolStripComboBox1.Items.Add("75%")
        ToolStripComboBox1.Items.Add("100%")
        ToolStripComboBox1.Text = "100%"
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' "50%" becomes "50" after Replace and 50 after Val, so Zoom(50) is called; text without
        ' leading digits gives Val 0.
        CrystalReportViewer1.Zoom(Val(Replace(ToolStripComboBox1.Text, "%", "")))
    End Sub

    Private Sub 打印PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripButton.Click
        ' Printing, like paging and zoom, acts on the report set as ReportSource in the Activated
        ' handler.
        CrystalReportViewer1.PrintReport()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' ShowNextPage and ShowPreviousPage move through the report pages already loaded in the
        ' viewer.
        CrystalReportViewer1.ShowNextPage()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        CrystalReportViewer1.ShowPreviousPage()
    End Sub
End Class
