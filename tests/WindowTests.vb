Imports TermComsDORLERIA.IBN

''' <summary>Each tool window opened through its button, against the stand-in host.</summary>
Public Class WindowTests

    ''' <summary>
    ''' Returns the one open form of type T and fails if none or several are open. It serves the
    ''' windows the test works on after the click has returned.
    ''' </summary>
    Private Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub SendAMessageToTheSelectionAndRefuseAnEmptyOne()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "North Bar")
            Dim shown As String = Nothing
            ' The answer runs on the window the click opens. A single space is refused as empty,
            ' then one real send goes out, reaching both North Bar terminals, 100101 and 100102.
            h.Answer(Of SndMsg)(Sub(f)
                                    f.txtMessage.Text = " "
                                    f.btnSend.PerformClick()
                                    shown = f.labResult.Text
                                    f.txtMessage.Text = "Closing early"
                                    f.btnSend.PerformClick()
                                    f.Close()
                                End Sub)
            Harness.Click(h.Main.btnSendMessage)
            Assert.Equal("ENTER A MESSAGE", shown)
            Assert.Equal({"100101:Closing early", "100102:Closing early"}, Harness.Data.Messages)
            ' Besides the per-terminal records, the sent text is kept in the settings as
            ' messageText.
            Assert.Equal("Closing early", Global.TermComsDORLERIA.My.MySettings.Default.messageText)
        End Using
    End Sub

    <Fact>
    Public Sub TransferFundsAndRefuseABadAmount()
        Using h As New Harness()
            Dim shown As New List(Of String)
            ' Three attempts run on one form: -5 is refused before any lookup, destination 999999
            ' is refused as unknown, and the third moves 250 from 900001 to 100101.
            h.Answer(Of accountTransfers)(Sub(f)
                                              f.txtFrom.Text = "900001"
                                              f.txtTo.Text = "100101"
                                              f.txtAmount.Text = "-5"
                                              f.btnTransfer.PerformClick()
                                              shown.Add(f.labResult.Text)
                                              f.txtAmount.Text = "250"
                                              f.txtTo.Text = "999999"
                                              f.btnTransfer.PerformClick()
                                              shown.Add(f.labResult.Text)
                                              f.txtTo.Text = "100101"
                                              f.btnTransfer.PerformClick()
                                              shown.Add(f.labResult.Text)
                                              f.Close()
                                          End Sub)
            Harness.Click(h.Main.btnTranferFunds)
            ' After the move 900001 shows 24,750.00, so it held 25,000.00 before, and 100101 ends
            ' at 250.00, so it started at 0.
            Assert.Equal({"ENTER AN AMOUNT ABOVE 0", "ACCOUNT NOT FOUND 999999", "FROM BALANCE 24,750.00    TO BALANCE 250.00"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub ExchangeAndTaxRatesNeedTheirSelection()
        Using h As New Harness()
            Harness.Click(h.Main.btnExchangeRates)
            Assert.Equal("SELECT ORGANIZATION.    LOCAL ORGANIZATIONAL RATES REQUIRED.", h.Main.labError.Text)
            ' The long message must pass Harness.Fits and end within grpSelection's client height,
            ' so it stays visible in the selection box.
            Assert.True(Harness.Fits(h.Main.labError))
            Assert.True(h.Main.labError.Bottom <= h.Main.grpSelection.ClientSize.Height)
            h.Pick(h.Main.lstOrg, "IBN Euro")
            Harness.Click(h.Main.btnTaxRates)
            ' Tax rates also need a group, so an organization alone still gives the group message.
            Assert.Equal("SELECT ORGANIZATION / GROUP    LOCAL ORGANIZATIONAL RATES REQUIRED", h.Main.labError.Text)
            Dim rates As String() = Nothing
            h.Answer(Of exchangeRatesForm)(Sub(f)
                                               rates = {f.labCurrency.Text, f.labExr.Text, f.labExy.Text}
                                               f.Close()
                                           End Sub)
            Harness.Click(h.Main.btnExchangeRates)
            ' The rates are compared as the text of Single values, so the form must format them as
            ' Single.ToString does under the current culture.
            Assert.Equal({"EUR", 0.92F.ToString(), 1.09F.ToString()}, rates)
            h.Pick(h.Main.lstGrp, "Centro")
            h.Answer(Of taxRatesForm)(Sub(f)
                                          rates = {f.labWinTax.Text, f.labSalesTax.Text}
                                          f.Close()
                                      End Sub)
            Harness.Click(h.Main.btnTaxRates)
            Assert.Equal({0.03F.ToString(), 0.1F.ToString()}, rates)
        End Using
    End Sub

    <Fact>
    Public Sub ResetTheCheckedTerminalsOfTheGroup()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "South Bar")
            Dim shown As New List(Of String)
            h.Answer(Of ResetTerminals)(Sub(f)
                                            ' The first Reset, with nothing checked, only lists NO
                                            ' TERMINALS CHECKED. Checking item 1 and resetting
                                            ' again resets 100104, South Bar Kiosk.
                                            f.btnReset.PerformClick()
                                            shown.AddRange(f.lstResults.Items.Cast(Of String))
                                            f.lstVenues.SetItemChecked(1, True)
                                            f.btnReset.PerformClick()
                                            shown.AddRange(f.lstResults.Items.Cast(Of String))
                                            f.Close()
                                        End Sub)
            Harness.Click(h.Main.btnResetTerminals)
            Assert.Equal({"NO TERMINALS CHECKED", "100104  South Bar Kiosk  RESET"}, shown)
            ' KeepAlives holds only 100104, so the refused first Reset sent nothing.
            Assert.Equal({100104L}, Harness.Data.KeepAlives)
        End Using
    End Sub

    <Fact>
    Public Sub SetUpATellerAndRestartTheBalanceRefresh()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "North Bar")
            Harness.Click(h.Main.btnSetupTeller)
            ' Opening the teller window stops balanceTimer, and closing it at the end starts it
            ' again.
            Assert.False(h.Main.balanceTimer.Enabled)
            Dim f As formTellerLogin = Opened(Of formTellerLogin)()
            f.lstVenues.SelectedIndex = 1
            f.txtAccount.Text = "TL100102"
            f.txtPin.Text = "7777"
            f.btnSave.PerformClick()
            ' Saving maps the account and PIN, joined with '|', to the terminal at list index 1,
            ' 100102.
            Assert.Equal(100102L, Harness.Data.PinMap("TL100102|7777"))
            f.Close()
            Assert.True(h.Main.balanceTimer.Enabled)
            Harness.Click(h.Main.btnCmy)
            h.SelectVenue("IBN Main", "North Bar", "North Bar 2")
            ' Once North Bar 2 is selected again, b8 and b9 show the account and PIN saved above.
            Assert.Equal({"TL100102", "7777"}, {h.Main.b8.Text, h.Main.b9.Text})
        End Using
    End Sub

    <Fact>
    Public Sub PasswordsOfTheOrganization()
        Using h As New Harness()
            Harness.Click(h.Main.btnPasswords)
            ' Passwords need an organization. For IBN Euro three rows are listed, the first with
            ' 100105, Euro Office, AC100105 and 2105 in column order.
            Assert.Equal("SELECT ORGANIZATION", h.Main.labError.Text)
            h.Pick(h.Main.lstOrg, "IBN Euro")
            Harness.Click(h.Main.btnPasswords)
            Dim rows = Opened(Of passwords)().lstPasswords.Items.Cast(Of ListViewItem)
            Assert.Equal({"100105", "Euro Office", "AC100105", "2105"}, rows.First().SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
            Assert.Equal(3, rows.Count())
        End Using
    End Sub

    <Fact>
    Public Sub ResultsOfTheSelectedTrackAndAnotherRace()
        Using h As New Harness()
            h.Pick(h.Main.lstTid, "GVA")
            ' Results opens on race 2 of the picked track and lists placings from '1. ' with
            ' number and name. Setting numRace to 3 rewrites labResult at once.
            Harness.Click(h.Main.btnResult)
            Dim f As Results = Opened(Of Results)()
            Dim winner As Store.Runner = Harness.Data.runners.First(Function(r) r.tid = "GVA" AndAlso r.race = 2 AndAlso r.place = 1)
            Assert.StartsWith("1. " & winner.num & " " & winner.name & ", 2. ", f.labResult.Text)
            f.numRace.Value = 3
            Assert.Equal("NO RESULT FOR GVA RACE 3", f.labResult.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PoolTotalsOfTheTrackAndRace()
        Using h As New Harness()
            For Each t As transactioninfo In Harness.Data.tickets.Where(Function(x) x.tid = "LKP" AndAlso x.rac = 2)
                ' The LKP race 2 tickets are moved to TermComsMod.dat before the window opens.
                t.dat = TermComsMod.dat
            Next
            h.Pick(h.Main.lstTid, "LKP")
            h.Main.numRace.Value = 2
            Harness.Click(h.Main.btnPoolTotals)
            ' Rows are keyed by pool name, with count and amount joined by a space. WIN must match
            ' the count and N-formatted sum of the IBN WIN tickets, and exactly four pools are
            ' listed.
            Dim rows = Opened(Of formPoolTotals)().lstPools.Items.Cast(Of ListViewItem).ToDictionary(Function(i) i.Text, Function(i) i.SubItems(1).Text & " " & i.SubItems(2).Text)
            Dim win = Harness.Data.tickets.Where(Function(x) x.tid = "LKP" AndAlso x.rac = 2 AndAlso x.tps = "WIN" AndAlso x.org.StartsWith("IBN"))
            Assert.Equal(win.Count() & " " & win.Sum(Function(x) x.amt).ToString("N"), rows("WIN"))
            Assert.Equal(4, rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ExportTheSelectionsTickets()
        Using h As New Harness()
            Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "export-test")
            h.SelectVenue("IBN Main", "North Bar", "North Bar 1")
            h.Main.dtpStart.Value = #12/14/2026#
            h.Main.dtpEnd.Value = #12/16/2026#
            Harness.Click(h.Main.btnExportReport)
            Dim f As exportFile = Opened(Of exportFile)()
            ' The folder box starts from the exportPath setting, and exporting saves the typed
            ' folder back into it.
            Assert.Equal(Global.TermComsDORLERIA.My.MySettings.Default.exportPath, f.txtFolder.Text)
            f.txtFolder.Text = dir
            f.btnExport.PerformClick()
            Assert.Equal(dir, Global.TermComsDORLERIA.My.MySettings.Default.exportPath)
            ' The file name carries the start and end dates. The default style writes
            ' tab-separated text as .xls: one header line, then one line per ticket of terminal
            ' 100101.
            Dim lines As String() = IO.File.ReadAllLines(IO.Path.Combine(dir, "exportTransactions_2026-12-14_2026-12-16.xls"))
            Assert.Equal("TICKET" & vbTab & "DATE", lines(0).Substring(0, 11))
            Assert.Equal(Harness.Data.tickets.Where(Function(t) t.lid = 100101).Count() + 1, lines.Length)
            ' With exportStyle set to CSV, the same click writes a comma-separated .csv, and the
            ' result label ends with the ticket count.
            Global.TermComsDORLERIA.My.MySettings.Default.exportStyle = "CSV"
            f.btnExport.PerformClick()
            Assert.StartsWith("T00001,2026-12-14,North Bar 1,", IO.File.ReadAllLines(IO.Path.Combine(dir, "exportTransactions_2026-12-14_2026-12-16.csv"))(1))
            Assert.EndsWith("    3 TICKETS", f.labResult.Text)
            ' Reload rereads the settings from their store, dropping the in-memory exportStyle
            ' change.
            Global.TermComsDORLERIA.My.MySettings.Default.Reload()
        End Using
    End Sub
End Class
