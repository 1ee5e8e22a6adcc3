''' <summary>The finishing order of a race of the track, from rcs to rce, starting at race.</summary>
Public Class Results
    Public rcs As Integer
    Public rce As Integer
    Public race As Integer
    Public edate As String
    Public track As String

    Private Sub Results_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim first As Integer = race
        labTrack.Text = track & "  " & edate
        numRace.Maximum = rce
        numRace.Minimum = rcs
        numRace.Value = first
        ShowResult()
    End Sub

    Private Sub numRace_ValueChanged(sender As Object, e As EventArgs) Handles numRace.ValueChanged
        race = CInt(numRace.Value)
        ShowResult()
    End Sub

    Private Sub ShowResult()
        labResult.Text = wsd.GetRaceResult(track, edate, race)
    End Sub
End Class
