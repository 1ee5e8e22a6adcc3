''' <summary>Moves an amount from one account to another, both known to the host, and shows both new
''' balances.</summary>
Public Class accountTransfers
    Private Sub btnTransfer_Click(sender As Object, e As EventArgs) Handles btnTransfer.Click
        Dim amount As Double
        If Not Double.TryParse(txtAmount.Text, amount) OrElse amount <= 0 Then
            labResult.Text = "ENTER AN AMOUNT ABOVE 0"
            Exit Sub
        End If
        Try
            ' Both accounts are checked with the host before either is adjusted, so an unknown
            ' account stops the transfer with no change; a non-numeric account makes CLng throw,
            ' which the Catch shows.
            For Each acc As String In {txtFrom.Text, txtTo.Text}
                Dim st As IBN.accountStatus = wsd.GetBalance(CLng(acc))
                If st.exm <> "success" Then labResult.Text = st.exm : Exit Sub
            Next
            ' For an amount of 25, the source account is adjusted by -25 and the target by 25.
            Dim fromBal As Double = wsd.AdjustAccount(CLng(txtFrom.Text), -amount)
            Dim toBal As Double = wsd.AdjustAccount(CLng(txtTo.Text), amount)
            labResult.Text = "FROM BALANCE " & fromBal.ToString("N") & "    TO BALANCE " & toBal.ToString("N")
        Catch ex As Exception
            labResult.Text = ex.Message
        End Try
    End Sub
End Class
