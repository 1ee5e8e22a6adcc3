' The windows and the report class that the main window opens, with only the members its code names;
' each is filled in by the work on its own job.
Public Class Reports
    Public Function displayTellerTransactions(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayTransactions(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayOuts(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayVenueList(a As Boolean) As String
        Return ""
    End Function
    Public Function displayTransactionDate(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayBetView(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayTaxes(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayCashReport(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayCashReportSummary(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayTracksReport(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayDayReport(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayTransactionsVenue(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayVenTotalsPDF(a As String, b As String) As String
        Return ""
    End Function
    Public Function displayEntries(a As String) As String
        Return ""
    End Function
End Class
Public Class SndMsg : Inherits Form : End Class
Public Class accountTransfers : Inherits Form : End Class
Public Class exchangeRatesForm : Inherits Form
    Public Sub loadRates()
    End Sub
End Class
Public Class taxRatesForm : Inherits Form
    Public Sub loadRates()
    End Sub
End Class
Public Class ResetTerminals : Inherits Form : End Class
Public Class passwords : Inherits Form : End Class
Public Class formTellerLogin : Inherits Form : End Class
Public Class formPoolTotals : Inherits Form
    Public xid As String
    Public xrc As Integer
End Class
Public Class Results : Inherits Form
    Public rcs, rce, race As Integer
    Public edate, track As String
End Class
Public Class exportFile : Inherits Form : End Class
Public Class SetPots : Inherits Form : End Class
