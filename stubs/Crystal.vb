' Stand-in for Crystal Reports' report engine (CRAXDRT, CRAXDDRT) and viewer: a report keeps its data, and each print is recorded.
Namespace CRAXDDRT
    Public Class Application
        Public Function OpenReport(Path As String) As CRAXDRT.Report
            Return New CRAXDRT.Report With {.Path = Path}
        End Function
    End Class
End Namespace

Namespace CRAXDRT
    Public Class Application
        Inherits CRAXDDRT.Application
    End Class

    Public Class Report
        Public Shared ReadOnly Printed As New List(Of Report)
        Public Path As String, Copies As Integer, SavedDataDiscarded As Boolean
        Public ReadOnly Database As New Database
        Public Sub DiscardSavedData()
            SavedDataDiscarded = True
        End Sub
        ''' <summary>
        ''' Nothing reaches a printer and Prompt is ignored; the report is only added to Printed,
        ''' unlike Crystal Reports.
        ''' </summary>
        Public Sub PrintOut(Prompt As Boolean, Copies As Integer)
            Me.Copies = Copies
            Printed.Add(Me)
        End Sub
    End Class

    Public Class Database
        Public DataSource As Object
        Public Sub SetDataSource(Source As Object)
            DataSource = Source
        End Sub
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl
        Public ActiveViewIndex As Integer, ShowLogo As Boolean, ToolPanelView As ToolPanelViewType
    End Class
End Namespace
