''' <summary>Sets the account and pin of a venue of the selected group as its teller login.</summary>
Public Class formTellerLogin
    Private Sub formTellerLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each v As IBN.veninfo In cy.org(odx).grp(gdx).ven
            lstVenues.Items.Add(v.ven)
        Next
    End Sub

    Private Sub lstVenues_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstVenues.SelectedIndexChanged
        If lstVenues.SelectedIndex < 0 Then Exit Sub
        ' The list was filled from the same ven collection in order, so SelectedIndex is the
        ' venue's position there.
        txtAccount.Text = cy.org(odx).grp(gdx).ven(lstVenues.SelectedIndex).acc
        txtPin.Text = cy.org(odx).grp(gdx).ven(lstVenues.SelectedIndex).pin
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If lstVenues.SelectedIndex < 0 Then labResult.Text = "SELECT A VENUE" : Exit Sub
        Dim v As IBN.veninfo = cy.org(odx).grp(gdx).ven(lstVenues.SelectedIndex)
        ' Every field of the venue is sent back unchanged except acc and pin, which take the
        ' trimmed text.
        Dim result As String = wsd.UpdateVenue(New IBN.Venue With {.lid = v.lid, .org = v.org, .grp = v.grp, .ven = v.ven, .typ = v.typ, .bal = v.bal, .cid = v.cid,
            .acc = txtAccount.Text.Trim, .pin = txtPin.Text.Trim, .job = v.job, .tx1 = v.tx1, .tx2 = v.tx2, .flg = v.flg})
        ' The pin map is sent only after the venue update succeeds; the label shows the first
        ' failure, or success.
        If result = "success" Then result = wsd.AddPinMap(v.lid, txtAccount.Text.Trim, txtPin.Text.Trim)
        labResult.Text = result
        ' The venue read from cy takes the new account and pin only when both host calls succeed.
        If result = "success" Then
            v.acc = txtAccount.Text.Trim
            v.pin = txtPin.Text.Trim
        End If
    End Sub

    ''' <summary>The main window stopped its balance refresh while this window was open.</summary>
    Private Sub formTellerLogin_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Owner must be the main window, or the cast throws.
        CType(Owner, TermComsMain).balanceTimer.Start()
    End Sub
End Class
