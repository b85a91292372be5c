' Stand-in for the report engine (CrystalDecisions.CrystalReports.Engine): a report document keeps the data set
' it is given and the values set on its named text objects; the .rpt layout itself is not read.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Public Property FileName As String
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataSource As DataSet

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            _DataSource = dataSet
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class Sections
        Inherits List(Of Section)

        ''' <summary>A section is made the first time it is asked for.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While Count <= index
                    Add(New Section)
                End While
                Return MyBase.Item(index)
            End Get
        End Property
    End Class

    Public Class Section
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

    Public Class ReportObjects
        Inherits List(Of TextObject)

        ''' <summary>A text object is made the first time its name is asked for, in the order the names come.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As TextObject
            Get
                Dim found As TextObject = Find(Function(o) o.Name = name)
                If found Is Nothing Then
                    found = New TextObject With {.Name = name, .Text = ""}
                    Add(found)
                End If
                Return found
            End Get
        End Property
    End Class

    Public Class TextObject
        Public Property Name As String
        Public Property Text As String
    End Class
End Namespace
