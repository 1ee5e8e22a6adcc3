''' <summary>The date-range dialog for the reports: start and end dates, from sDt and eDt.</summary>
Public Class Calendar
    Public ReadOnly Property sDate As String
        Get
            Return dtpStart.Value.ToString("yyyy-MM-dd")
        End Get
    End Property

    Public ReadOnly Property eDate As String
        Get
            Return dtpEnd.Value.ToString("yyyy-MM-dd")
        End Get
    End Property

    Private Sub Calendar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpStart.Value = Date.Parse(sDt)
        dtpEnd.Value = Date.Parse(eDt)
    End Sub
End Class
