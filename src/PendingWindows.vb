' The windows that the main window opens, with only the members its code names;
' each is filled in by the work on its own job.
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
