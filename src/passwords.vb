''' <summary>The selected organization's venues with their lid, account and pin.</summary>
Public Class passwords
    Private Sub passwords_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each g As IBN.grpinfo In cy.org(GetOdx(org)).grp
            For Each v As IBN.veninfo In g.ven
                lstPasswords.Items.Add(New ListViewItem(New String() {v.lid.ToString(), v.ven, v.acc, v.pin}))
            Next
        Next
    End Sub
End Class
