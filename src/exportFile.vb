Imports System.IO

''' <summary>Writes the tickets of the main window's selection from sDt to eDt to a file in the
''' folder typed, kept as the export path: tab-separated .xls when exportStyle is XLS, else
''' comma-separated .csv.</summary>
Public Class exportFile
    Private Sub exportFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFolder.Text = My.Settings.exportPath
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            My.Settings.exportPath = txtFolder.Text
            Dim xls As Boolean = My.Settings.exportStyle.ToUpper = "XLS"
            Dim sep As String = If(xls, vbTab, ",")
            Dim t As IBN.Trans = wsd.GetEditTransactions(lid, org, grp, sDt, eDt, "", "", 0, 0, "0")
            Directory.CreateDirectory(My.Settings.exportPath)
            Dim file As String = Path.Combine(My.Settings.exportPath, My.Settings.exportForm & "_" & sDt & "_" & eDt & If(xls, ".xls", ".csv"))
            Dim lines As New List(Of String) From {String.Join(sep, {"TICKET", "DATE", "VENUE", "TRACK", "RACE", "BET", "AMOUNT", "PAID", "REFUND", "STATUS"})}
            For Each x As IBN.transactioninfo In t.trx
                lines.Add(String.Join(sep, {x.tic, x.dat, x.ven, x.trk, x.rac.ToString(), x.tps, x.amt.ToString(), x.pay.ToString(), x.rfd.ToString(), x.sts}))
            Next
            IO.File.WriteAllLines(file, lines)
            labResult.Text = file & "    " & t.ntx & " TICKETS"
        Catch ex As Exception
            labResult.Text = ex.Message
        End Try
    End Sub
End Class
