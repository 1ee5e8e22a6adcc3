''' <summary>The selected organization's currency and exchange rates.</summary>
Public Class exchangeRatesForm
    Public Sub loadRates()
        With cy.org(odx)
            labCurrency.Text = .exc
            labExr.Text = .exr.ToString()
            labExz.Text = .exz.ToString()
            labExy.Text = .exy.ToString()
        End With
    End Sub
End Class
