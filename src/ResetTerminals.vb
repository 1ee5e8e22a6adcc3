''' <summary>Resets the keepalive of the checked venues of the selected group.</summary>
Public Class ResetTerminals
    Private Sub ResetTerminals_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each v As IBN.veninfo In cy.org(odx).grp(gdx).ven
            lstVenues.Items.Add(v.lid & "  " & v.ven)
        Next
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        lstResults.Items.Clear()
        If lstVenues.CheckedIndices.Count = 0 Then
            lstResults.Items.Add("NO TERMINALS CHECKED")
            Exit Sub
        End If
        For Each i As Integer In lstVenues.CheckedIndices
            ' The list was filled from the same ven collection in the same order, so a checked
            ' index is that venue's position there; each checked venue is reset in turn and
            ' reported on its own line.
            Dim v As IBN.veninfo = cy.org(odx).grp(gdx).ven(i)
            lstResults.Items.Add(v.lid & "  " & v.ven & "  " & If(wsd.ResetTermialKeepAlive(v.lid), "RESET", "NOT RESET"))
        Next
    End Sub
End Class
