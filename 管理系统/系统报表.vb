''' <summary>
''' The typed report that every report window creates: FileName names its .rpt under report\, SetDataSource gives it
''' the rows, and Section2 holds the text objects the windows fill (Text3, Text12, ...).
''' </summary>
Public Class 系统报表
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
End Class
