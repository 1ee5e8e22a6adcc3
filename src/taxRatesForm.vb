''' <summary>The selected group's winning and sales tax rates.</summary>
Public Class taxRatesForm
    Public Sub loadRates()
        labWinTax.Text = cy.org(odx).grp(gdx).exx.ToString()
        labSalesTax.Text = cy.org(odx).grp(gdx).stx.ToString()
    End Sub
End Class
