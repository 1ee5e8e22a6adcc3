Imports iTextSharp.text.pdf

''' <summary>Each report through its button, the dates answered in Calendar, read
''' back from its PDF.</summary>
Public Class ReportTests

    ''' <summary>Clicks the button and returns the text of the report's first page.</summary>
    Private Shared Function Run(h As Harness, button As Button, name As String, Optional dated As Boolean = True) As String
        ' The old PDF is deleted first. A report that the button fails to write then makes
        ' PdfReader fail, instead of the test reading a file left behind by an earlier run.
        Dim file As String = IO.Path.Combine(TermComsMod.pdfPath, name & ".pdf")
        IO.File.Delete(file)
        ' Only dated reports queue the two dates. VenueListWithAccountAndPin and EntriesNeedATrack
        ' pass False, so no date answers are queued for them.
        If dated Then h.Dates("2026-12-14", "2026-12-16")
        Harness.Click(button)
        h.AssertAnswered()
        ' An error on the main form fails the test here, before the PDF is opened, so the form's
        ' own message shows in the test output.
        Assert.Equal("", h.Main.labError.Text)
        ' Empty cells write no text, so they leave no mark here.
        Dim reader As New PdfReader(file)
        Dim found As New Text.StringBuilder
        ' Only page 1's raw content stream is read, decoded as ASCII. Each string operand drawn
        ' with Tj is collected in drawing order and joined with '|', so a row reads like
        ' 'T00001|2026-12-14|North Bar 1|...|'. That is why every assertion looks for
        ' pipe-separated runs. Text drawn by any other operator, or on a later page, is not found.
        For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(Text.Encoding.ASCII.GetString(reader.GetPageContent(1)), "\((.*?)\)Tj")
            found.Append(m.Groups(1).Value).Append("|")
        Next
        Return found.ToString()
    End Function

    <Fact>
    Public Sub Transactions()
        Using h As New Harness()
            Dim pdf As String = Run(h, h.Main.btnTransactions, "transactionsReport")
            ' The header line carries the organization, the queued range written as '2026-12-14
            ' thru 2026-12-16', and the amount mode. REPORT SOURCE is the default mode.
            Assert.Contains("TRANSACTIONS|IBN   2026-12-14 thru 2026-12-16   REPORT SOURCE|", pdf)
            Assert.Contains("T00001|2026-12-14|North Bar 1|Lakeside Park|2|PLACE|4.00|12.00|0.00|Won|", pdf)
            Assert.DoesNotContain("Plaza", pdf)
        End Using
    End Sub

    <Fact>
    Public Sub AmountsFollowTheReportMode()
        Using h As New Harness()
            h.SelectVenue("IBN Euro", "Centro")
            ' Mode 2 labels the report US DOLLAR and expects each amount times 1.09, and mode 1
            ' expects times 0.92. These are the same two values WindowTests reads from the
            ' exchange-rates window for IBN Euro.
            h.Main.SetReportMode(2)
            Dim pdf As String = Run(h, h.Main.btnTransactions, "transactionsReport")
            Dim t = Harness.Data.tickets.First(Function(x) x.grp = "Centro")
            Assert.Contains("IBN-IBN Euro-Centro   2026-12-14 thru 2026-12-16   REPORT US DOLLAR|", pdf)
            Assert.Contains("|" & (t.amt * 1.09F).ToString("N2") & "|", pdf)
            h.Main.SetReportMode(1)
            pdf = Run(h, h.Main.btnTransactions, "transactionsReport")
            Assert.Contains("|" & (t.amt * 0.92F).ToString("N2") & "|", pdf)
            ' The mode is put back to 0, the mode whose header reads REPORT SOURCE in
            ' Transactions.
            h.Main.SetReportMode(0)
        End Using
    End Sub

    <Fact>
    Public Sub OutsNeedAnOrganizationAndListUnsettledWinners()
        Using h As New Harness()
            Harness.Click(h.Main.btnOuts)
            ' Without an organization the Outs button only shows this message. labError is then
            ' cleared, because Run requires it to be empty after its own click.
            Assert.Equal("SELECT ORGANIZATION.    LOCAL ORGANIZATIONAL RATES REQUIRED.", h.Main.labError.Text)
            h.Main.labError.Text = ""
            h.Pick(h.Main.lstOrg, "IBN Main")
            Dim pdf As String = Run(h, h.Main.btnOuts, "outs")
            For Each t In Harness.Data.tickets.Where(Function(x) x.org = "IBN Main")
                ' The check runs both ways for every IBN Main ticket. A ticket must be listed
                ' exactly when it is Won and its flg is anything but 3, so a missing winner and an
                ' extra ticket both fail.
                Assert.Equal(t.sts = "Won" AndAlso t.flg <> 3, pdf.Contains(t.tic & "|"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub VenueListWithAccountAndPin()
        Using h As New Harness()
            Dim pdf As String = Run(h, h.Main.btnVenueList, "venuList", False)
            ' The Centro 1 row must carry AC100106 and 2106, the account and PIN, in the same text
            ' run as its organization, group and id.
            Assert.Contains("IBN Euro|Centro|100106|Centro 1|A|0.00|AC100106|2106|", pdf)
        End Using
    End Sub

    <Fact>
    Public Sub DateSummary()
        Using h As New Harness()
            Dim pdf As String = Run(h, h.Main.btnDateSummary, "summaryReport")
            ' The expected row is recomputed from the data: for 2026-12-16, the count of IBN
            ' tickets and their amount sum formatted N2.
            Dim day = Harness.Data.tickets.Where(Function(t) t.dat = "2026-12-16" AndAlso t.org.StartsWith("IBN"))
            Assert.Contains("2026-12-16|" & day.Count() & "|" & day.Sum(Function(t) t.amt).ToString("N2") & "|", pdf)
        End Using
    End Sub

    <Fact>
    Public Sub BetView()
        Using h As New Harness()
            Assert.Contains("|EXACTA|1 / 3|", Run(h, h.Main.btnBetView, "betsReport"))
        End Using
    End Sub

    <Fact>
    Public Sub Taxes()
        Using h As New Harness()
            ' tickets(0) and tickets(1) get pays 100 and 200 and withholding 3 and 6. The total
            ' row must then read 300.00 and 9.00, and tickets(0) is the T00001 row.
            Harness.Data.tickets(0).pay = 100 : Harness.Data.tickets(0).wtx = 3
            Harness.Data.tickets(1).pay = 200 : Harness.Data.tickets(1).wtx = 6
            Dim pdf As String = Run(h, h.Main.btnTaxes, "taxes")
            Assert.Contains("T00001|2026-12-14|North Bar 1|100.00|3.00|", pdf)
            Assert.Contains("TOTAL|300.00|9.00|", pdf)
        End Using
    End Sub

    <Fact>
    Public Sub CashReportAndSummary()
        Using h As New Harness()
            Dim vens = Harness.Data.tickets.Where(Function(t) t.ven = "Centro 2")
            Dim net As Double = vens.Sum(Function(t) t.amt - t.pay - t.rfd)
            ' The cash report row for Centro 2 must open with the N2 sum of that venue's ticket
            ' amounts.
            Assert.Contains("Centro 2|" & vens.Sum(Function(t) t.amt).ToString("N2") & "|", Run(h, h.Main.btnCashReport, "cashReport"))
            Dim pdf As String = Run(h, h.Main.btnCashSummary, "cashSummary")
            Dim all = Harness.Data.tickets.Where(Function(t) t.org.StartsWith("IBN"))
            ' The summary's TOTAL is the amount sum over all IBN tickets, and Centro must appear
            ' as its own line.
            Assert.Contains("TOTAL|" & all.Sum(Function(t) t.amt).ToString("N2") & "|", pdf)
            Assert.Contains("Centro|", pdf)
        End Using
    End Sub

    <Fact>
    Public Sub DayReportByVenue()
        Using h As New Harness()
            ' Day report headings join the date and venue with two spaces in a single text run.
            Assert.Contains("2026-12-16  North Bar 1|", Run(h, h.Main.btnDayReport, "dayReport"))
        End Using
    End Sub

    <Fact>
    Public Sub TransactionsByVenueWithSubtotals()
        Using h As New Harness()
            Dim pdf As String = Run(h, h.Main.btnTransactionsVenue, "transactionsVenue")
            Dim mine = Harness.Data.tickets.Where(Function(t) t.ven = "South Bar 1")
            ' Each venue closes with a subtotal row giving its ticket count and amount sum, here
            ' for South Bar 1.
            Assert.Contains("South Bar 1 TOTAL|" & mine.Count() & "|" & mine.Sum(Function(t) t.amt).ToString("N2") & "|", pdf)
        End Using
    End Sub

    <Fact>
    Public Sub VenueTotals()
        Using h As New Harness()
            Dim mine = Harness.Data.tickets.Where(Function(t) t.ven = "Centro 1")
            Assert.Contains("Centro 1|" & mine.Count() & "|" & mine.Sum(Function(t) t.amt).ToString("N2") & "|", Run(h, h.Main.btnVenTotals, "venueTotals"))
        End Using
    End Sub

    <Fact>
    Public Sub EntriesNeedATrack()
        Using h As New Harness()
            ' tid is emptied so no track is preselected, and the first click must show SELECT
            ' TRACK.
            TermComsMod.tid = ""
            Harness.Click(h.Main.btnEntries)
            Assert.Equal("SELECT TRACK", h.Main.labError.Text)
            h.Pick(h.Main.lstTid, "SSD")
            Dim pdf As String = Run(h, h.Main.btnEntries, "entries", False)
            ' Entries take no date range; the header carries today's date in yyyy-MM-dd after the
            ' track.
            Assert.Contains("ENTRIES SSD " & Date.Today.ToString("yyyy-MM-dd"), pdf)
            Assert.Contains("|3|4|", pdf)
        End Using
    End Sub
End Class
