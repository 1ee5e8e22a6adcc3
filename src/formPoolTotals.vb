''' <summary>For each bet type of the track and race, the number of tickets and their amount on the
''' host's date, over the whole community.</summary>
Public Class formPoolTotals
    Public xid As String
    Public xrc As Integer

    Private Sub formPoolTotals_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        labRace.Text = xid & "  RACE " & xrc & "  " & dat
        Dim t As IBN.Trans = wsd.GetEditTransactions(0, "", "", dat, dat, xid, "", xrc, 0, "0")
        For Each tps As String In wsd.GetTrack(xid).trk(0).tps.Split(","c)
            Dim pool As IBN.transactioninfo() = t.trx.Where(Function(x) x.tps = tps).ToArray()
            lstPools.Items.Add(New ListViewItem(New String() {tps, pool.Length.ToString(), pool.Sum(Function(x) x.amt).ToString("N")}))
        Next
    End Sub
End Class
