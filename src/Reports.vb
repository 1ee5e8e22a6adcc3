Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports TermComsDORLERIA.IBN

''' <summary>
''' The PDF reports. Each display method writes its report to pdfPath, opens it with the system's
''' viewer and returns "success" or the error text. The tickets are those of the main window's
''' selection over the dates passed; amounts follow ReportMode (0 as stored, 1 local, 2 US dollar).
''' </summary>
Public Class Reports
    ''' <summary>The last report written.</summary>
    Public File As String

    Private Shared ReadOnly Money As String() = {"SALES", "PAID", "REFUNDS", "NET"}

    Public Function displayTransactions(sDate As String, eDate As String) As String
        ' Tickets runs only when Write calls this lambda, inside its Try, so a host error becomes
        ' the returned text.
        Return Write(My.Settings.transactionsReport, "TRANSACTIONS", sDate, eDate, {"TICKET", "DATE", "VENUE", "TRACK", "RACE", "BET", "AMOUNT", "PAID", "REFUND", "STATUS"},
                     Function() Tickets(sDate, eDate).Select(Function(t) Row(t.tic, t.dat, t.ven, t.trk, t.rac, t.tps, Amount(t, t.amt), Amount(t, t.pay), Amount(t, t.rfd), t.sts)))
    End Function

    Public Function displayOuts(sDate As String, eDate As String) As String
        ' Only tickets whose status reads WON in any letter case and whose flg is not 3 are
        ' listed.
        Return Write("outs", "OUTS", sDate, eDate, {"TICKET", "DATE", "VENUE", "TRACK", "RACE", "BET", "AMOUNT", "PAID"},
                     Function() Tickets(sDate, eDate).Where(Function(t) t.sts.ToUpper() = "WON" AndAlso t.flg <> 3).Select(Function(t) Row(t.tic, t.dat, t.ven, t.trk, t.rac, t.tps, Amount(t, t.amt), Amount(t, t.pay))))
    End Function

    Public Function displayVenueList(withAccPin As Boolean) As String
        Dim header As String() = {"ORGANIZATION", "GROUP", "LID", "VENUE", "TYPE", "BALANCE"}
        If withAccPin Then header = header.Concat({"ACCOUNT", "PIN"}).ToArray()
        ' Rows come from cy, not from the host, and no dates are passed, so the header shows no
        ' date range; balances skip Amount, so they print as stored in every report mode.
        Return Write(My.Settings.venueList, "VENUE LIST", Nothing, Nothing, header,
                     Function() cy.org.SelectMany(Function(o) o.grp).SelectMany(Function(g) g.ven).Select(Function(v)
                                                                                                           Dim r As Object() = Row(v.org, v.grp, v.lid, v.ven, v.typ, v.bal)
                                                                                                           Return If(withAccPin, r.Concat({v.acc, v.pin}).ToArray(), r)
                                                                                                       End Function))
    End Function

    Public Function displayTransactionDate(sDate As String, eDate As String) As String
        ' Sums columns 0 to 4 and 7 give key, count, sales, paid, refunds and average sale for
        ' each date.
        Return Write(My.Settings.summaryReport, "DATE SUMMARY", sDate, eDate, {"DATE", "COUNT", "AMOUNT", "PAID", "REFUND", "AVERAGE"},
                     Function() Sums(Tickets(sDate, eDate), Function(t) t.dat, 0, 1, 2, 3, 4, 7))
    End Function

    Public Function displayBetView(sDate As String, eDate As String) As String
        Return Write(My.Settings.betsReport, "BET VIEW", sDate, eDate, {"TICKET", "VENUE", "TRACK", "RACE", "BET", "SELECTIONS", "AMOUNT"},
                     Function() Tickets(sDate, eDate).Select(Function(t) Row(t.tic, t.ven, t.trk, t.rac, t.tps, t.txt.Replace(",WT,", " / "), Amount(t, t.amt))))
    End Function

    Public Function displayTaxes(sDate As String, eDate As String) As String
        Return Write("taxes", "TAXES", sDate, eDate, {"TICKET", "DATE", "VENUE", "PAID", "TAX"},
                     Function()
                         ' Tickets are fetched once into an array, because both the detail rows
                         ' and the total need them.
                         Dim taxed As transactioninfo() = Tickets(sDate, eDate).Where(Function(t) t.wtx > 0).ToArray()
                         ' The TOTAL row is Sums over every taxed ticket under one key, keeping
                         ' key, paid and tax; with no taxed tickets there are no groups, so no
                         ' TOTAL row appears.
                         Return taxed.Select(Function(t) Row(t.tic, t.dat, t.ven, Amount(t, t.pay), Amount(t, t.wtx))).Concat(Sums(taxed, Function(t) "TOTAL", 0, 3, 6).Select(Function(r) Row(r(0), "", "", r(1), r(2))))
                     End Function)
    End Function

    Public Function displayCashReport(sDate As String, eDate As String) As String
        Return Write(My.Settings.cashReport, "CASH REPORT", sDate, eDate, {"VENUE"}.Concat(Money).ToArray(),
                     Function() Sums(Tickets(sDate, eDate), Function(t) t.ven, 0, 2, 3, 4, 5))
    End Function

    Public Function displayCashReportSummary(sDate As String, eDate As String) As String
        Return Write("cashSummary", "CASH SUMMARY", sDate, eDate, {"GROUP"}.Concat(Money).ToArray(),
                     Function()
                         Dim tk As transactioninfo() = Tickets(sDate, eDate)
                         Return Sums(tk, Function(t) t.grp, 0, 2, 3, 4, 5).Concat(Sums(tk, Function(t) "TOTAL", 0, 2, 3, 4, 5))
                     End Function)
    End Function

    Public Function displayDayReport(sDate As String, eDate As String) As String
        ' The key joins date and venue, so each date and venue pair gets one row, ordered by that
        ' combined text.
        Return Write(My.Settings.dayReport, "DAY REPORT", sDate, eDate, {"DATE / VENUE"}.Concat(Money).ToArray(),
                     Function() Sums(Tickets(sDate, eDate), Function(t) t.dat & "  " & t.ven, 0, 2, 3, 4, 5))
    End Function

    Public Function displayTransactionsVenue(sDate As String, eDate As String) As String
        ' Venues keep the order of their first ticket from the host; each venue's tickets are
        ' followed by a total row with the count under TICKET and sales, paid and refunds under
        ' AMOUNT, PAID and REFUND.
        Return Write("transactionsVenue", "TRANSACTIONS BY VENUE", sDate, eDate, {"VENUE", "TICKET", "DATE", "TRACK", "BET", "AMOUNT", "PAID", "REFUND"},
                     Function() Tickets(sDate, eDate).GroupBy(Function(t) t.ven).SelectMany(Function(g) g.Select(Function(t) Row(t.ven, t.tic, t.dat, t.trk, t.tps, Amount(t, t.amt), Amount(t, t.pay), Amount(t, t.rfd))).Concat(
                         Sums(g, Function(t) g.Key & " TOTAL", 0, 1, 2, 3, 4).Select(Function(r) Row(r(0), r(1), "", "", "", r(2), r(3), r(4))))))
    End Function

    Public Function displayTellerTransactions(sDate As String, eDate As String) As String
        Return displayTransactionsVenue(sDate, eDate)
    End Function

    Public Function displayVenTotalsPDF(sDate As String, eDate As String) As String
        Return Write("venueTotals", "VENUE TOTALS", sDate, eDate, {"VENUE", "COUNT", "SALES", "PAID", "REFUNDS", "TAX"},
                     Function() Sums(Tickets(sDate, eDate), Function(t) t.ven, 0, 1, 2, 3, 4, 6))
    End Function

    Public Function displayTracksReport(sDate As String, eDate As String) As String
        Return Write(My.Settings.coursesReport, "TRACKS", sDate, eDate, {"TRACK", "COUNT", "SALES", "PAID"},
                     Function() Sums(Tickets(sDate, eDate), Function(t) t.trk, 0, 1, 2, 3))
    End Function

    Public Function displayEntries(dat As String) As String
        ' Each entry is split at ', ' into at most three cells, so a runner text that holds ', '
        ' stays whole in the last cell; tid is used in both the title and the host call.
        Return Write("entries", "ENTRIES " & tid & " " & dat, Nothing, Nothing, {"RACE", "NUMBER", "RUNNER"},
                     Function() wsd.GetEntries(tid, dat).Select(Function(e) CType(e.Split(New String() {", "}, 3, StringSplitOptions.None), Object())))
    End Function

    Private Shared Function Row(ParamArray cells As Object()) As Object()
        Return cells
    End Function

    Private Shared Function Tickets(sDate As String, eDate As String) As transactioninfo()
        ' The main window's selection (lid, org, grp) is queried with the given dates; the
        ' remaining arguments are fixed values.
        Dim t As Trans = wsd.GetEditTransactions(lid, org, grp, sDate, eDate, "", "", 0, 0, "0")
        ' A host error is thrown here so that Write's Catch returns its message.
        If t.exm <> "success" Then Throw New InvalidOperationException(t.exm)
        ' A missing ticket array becomes an empty one, so the report prints its header with no
        ' rows.
        Return If(t.trx, New transactioninfo() {})
    End Function

    ''' <summary>An amount in the report mode: as stored, local (the ticket's rate) or US dollar
    ''' (its organization's rate).</summary>
    Private Shared Function Amount(t As transactioninfo, v As Double) As Double
        ' Example: an amount of 100 at a rate of 0.5 gives 50 in mode 1. Any mode other than 1 or
        ' 2 leaves the value as stored.
        Select Case ReportMode
            Case 1
                Return v * t.exr
            Case 2
                ' If the ticket's organization is not in cy, GetOdx gives -1 and the index throws,
                ' and Write returns that as the error text.
                Return v * cy.org(GetOdx(t.org)).exy
        End Select
        Return v
    End Function

    ''' <summary>One row per key: the key, count, sales, paid, refunds, net, tax and average
    ''' sale, of which the columns named are kept.</summary>
    Private Shared Function Sums(tk As IEnumerable(Of transactioninfo), key As Func(Of transactioninfo, String), ParamArray columns As Integer()) As IEnumerable(Of Object())
        ' Groups are ordered by their key text, and every group holds at least one ticket, so the
        ' average below never divides by zero.
        Return tk.GroupBy(key).OrderBy(Function(g) g.Key).Select(Function(g)
                                                                      Dim sales As Double = g.Sum(Function(t) Amount(t, t.amt))
                                                                      Dim paid As Double = g.Sum(Function(t) Amount(t, t.pay))
                                                                      Dim refunds As Double = g.Sum(Function(t) Amount(t, t.rfd))
                                                                      ' Example: two tickets of 10 and 30, with 5 paid and
                                                                      ' no refund, give count 2, sales 40, net 35 and
                                                                      ' average 20. The count stays an Integer, so Write
                                                                      ' prints it without decimals.
                                                                      Dim all As Object() = {g.Key, g.Count(), sales, paid, refunds, sales - paid - refunds, g.Sum(Function(t) Amount(t, t.wtx)), sales / g.Count()}
                                                                      Return columns.Select(Function(c) all(c)).ToArray()
                                                                  End Function)
    End Function

    ''' <summary>Writes the report as a table under a header that names the selection, the dates and
    ''' the report mode, with the waiting window shown while it works, and opens it.</summary>
    Private Function Write(name As String, title As String, sDate As String, eDate As String, header As String(), rows As Func(Of IEnumerable(Of Object()))) As String
        ' This lookup is outside the Try, so when no main window is open, First throws to the
        ' caller instead of returning text.
        Dim main As TermComsMain = Application.OpenForms.OfType(Of TermComsMain)().First()
        main.showWaiting()
        Try
            ' File is set before writing, so it names this report even on failure; each report has
            ' a fixed name, and FileMode.Create overwrites the last copy.
            File = Path.Combine(pdfPath, name & ".pdf")
            Dim doc As New Document(PageSize.A4.Rotate(), 20, 20, 20, 20)
            Using fs As New FileStream(File, FileMode.Create)
                ' The writer must be bound to the document before Open, or nothing reaches the
                ' stream.
                PdfWriter.GetInstance(doc, fs)
                doc.Open()
                doc.Add(New Paragraph(title, FontFactory.GetFont(FontFactory.HELVETICA_BOLD, 14)))
                ' Empty parts of the selection are dropped: community X, an empty organization and
                ' group Y give X-Y.
                Dim sel As String = String.Join("-", {cmy, org, grp, ven}.Where(Function(s) s <> ""))
                If sDate IsNot Nothing Then sel &= "   " & sDate & " thru " & eDate
                ' ReportMode indexes the label array, so it must be 0, 1 or 2 here.
                doc.Add(New Paragraph(sel & "   " & {"REPORT SOURCE", "REPORT LOCAL", "REPORT US DOLLAR"}(ReportMode), FontFactory.GetFont(FontFactory.HELVETICA, 10)))
                ' HeaderRows = 1 repeats the title row on each page; cells fill the table in
                ' order, so each row must give exactly as many cells as the header.
                Dim table As New PdfPTable(header.Length) With {.WidthPercentage = 100, .HeaderRows = 1}
                For Each h As String In header
                    table.AddCell(New Phrase(h, FontFactory.GetFont(FontFactory.HELVETICA_BOLD, 9)))
                Next
                For Each r As Object() In rows()
                    For Each c As Object In r
                        ' Doubles print with two decimals; counts and text print as CStr gives
                        ' them.
                        table.AddCell(New Phrase(If(TypeOf c Is Double, CDbl(c).ToString("N2"), CStr(c)), FontFactory.GetFont(FontFactory.HELVETICA, 9)))
                    Next
                Next
                doc.Add(table)
                ' Close finishes the PDF and must run before the Using disposes the stream.
                doc.Close()
            End Using
            Try
                Process.Start(File)
            Catch ex As ComponentModel.Win32Exception
                ' No viewer on this machine: the report stays in pdfPath.
            End Try
            Return "success"
        Catch ex As Exception
            ' Errors from writing, from the host and from Amount all come back as text rather than
            ' being thrown.
            Return ex.Message
        Finally
            main.showWaiting()
        End Try
    End Function
End Class
