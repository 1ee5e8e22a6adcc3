Imports TermComsDORLERIA.IBN

''' <summary>The main window against the stand-in host, from the login on.</summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Finds a venue by lid across every community, organization and group of the host's live data,
    ''' so a test reads what the window's calls changed; it gives Nothing once the venue is gone,
    ''' which DeleteAVenueAfterYes relies on.
    ''' </summary>
    Private Shared Function Venue(lid As Long) As veninfo
        Return Harness.Data.communities.SelectMany(Function(c) c.org).SelectMany(Function(o) o.grp).SelectMany(Function(g) g.ven).FirstOrDefault(Function(v) v.lid = lid)
    End Function

    ''' <summary>
    ''' Matches names exactly, with case. First throws when no organization has that name, while a
    ''' missing group gives Nothing, which DeleteAGroupAfterYes checks after the delete.
    ''' </summary>
    Private Shared Function Group(org As String, grp As String) As grpinfo
        Return Harness.Data.communities.SelectMany(Function(c) c.org).First(Function(o) o.org = org).grp.FirstOrDefault(Function(g) g.grp = grp)
    End Function

    ''' <summary>
    ''' Used for results that arrive by timer after a click rather than within it. It pumps the
    ''' message loop every 20 ms for up to 5 seconds, then asserts the condition once more, so a
    ''' condition met right at the deadline still passes.
    ''' </summary>
    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(5)
        While Not cond() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(cond())
    End Sub

    ''' <summary>
    ''' The harness's default login is manager of IBN. The first prompt recorded must be the
    ''' community-name question, and the title, organization list, track count and labels must show
    ''' fixed values from the seed data.
    ''' </summary>
    <Fact>
    Public Sub LoginListsTheCommunityAndShowsItInTheTitle()
        Using h As New Harness("IBN", "manager", "secret1")
            Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), TermComsMod.dat)
            Assert.Equal("ENTER   COMMUNITY NAME", h.Prompts(0))
            Assert.Contains("Community:- IBN", h.Main.Text)
            Assert.Contains("HUB:- United Tote", h.Main.Text)
            Assert.Equal({"IBN Main", "IBN Euro"}, h.Main.lstOrg.Items.Cast(Of String)())
            Assert.Equal(3, h.Main.lstTid.Items.Count)
            ' The event date is expected as year, month number, month name, day and weekday joined
            ' by dashes.
            Assert.Equal("2026-12-December-16-Wednesday", h.Main.labEventdate.Text)
            Assert.Equal("http://ibn.wagerhost.example/wsIBN.asmx", h.Main.labURL.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The login must succeed with 'sol' and 'Manager' in lower or mixed case. The second harness
    ''' reloads the seed data, so it starts fresh. Its user's community is reached through another
    ''' host, which the window must show in its URL label and title.
    ''' </summary>
    <Fact>
    Public Sub LoginToSolAndThroughThePostHost()
        Using h As New Harness("sol", "Manager", "secret3")
            Assert.Equal({"SOL Peso", "SOL Sur"}, h.Main.lstOrg.Items.Cast(Of String)())
        End Using
        Using h As New Harness("IBN", "postman", "POKER")
            Assert.Equal("http://post.wagerhost.example/wsPOST.asmx", h.Main.labURL.Text)
            Assert.Contains("Community:- POST     Management:- IBN", h.Main.Text)
            Assert.Equal(2, h.Main.lstOrg.Items.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Harness(Nothing) neither logs in nor starts the window, so every answer is queued before
    ''' Start. Each refused login shows the login prompt and then an error prompt, and that error is
    ''' answered by Yes. The errors therefore sit at indexes 1, 3, 5 and 7. The count is 4 refusals
    ''' × 2 prompts, plus the final accepted login prompt, which makes 9.
    ''' </summary>
    <Fact>
    Public Sub WrongPasswordUnknownUserAndHigherLevelAreRefusedAndAskedAgain()
        Using h As New Harness(Nothing)
            h.Login("IBN", "manager", "wrong") : h.Yes()
            h.Login("IBN", "nobody", "secret1") : h.Yes()
            ' The clerk's password is correct, so the refusal expected here is for user level 2,
            ' not for the credentials.
            h.Login("IBN", "clerk", "secret2") : h.Yes()
            ' A community that isn't a plain name can't make the password go to another host.
            h.Login("EVIL.EXAMPLE/WSX#", "manager", "secret1") : h.Yes()
            ' Start comes last because the window's Load shows the login prompt modally, and the
            ' harness's timer hands out the queued answers in order.
            h.Login("IBN", "manager", "secret1")
            h.Start()
            Assert.Equal("USER NOT FOUND / PASSWORD INCORRECT", h.Prompts(1))
            Assert.Equal("USER NOT FOUND / PASSWORD INCORRECT", h.Prompts(3))
            Assert.Equal("UNATHORIZED USER||LEVEL 2|CONTACT HIGHER AUTHORITY", h.Prompts(5))
            Assert.Equal("COMMUNITY LOGIN FAILED.!||TRY AGAIN.?", h.Prompts(7))
            Assert.Equal(9, h.Prompts.Count)
            ' Two organizations must show, so the fifth login reached IBN and none of the refused
            ' attempts left another community behind.
            Assert.Equal(2, h.Main.lstOrg.Items.Count)
        End Using
    End Sub

    ''' <summary>
    ''' No clicks Cancel on the login prompt. The test expects exactly one prompt and a window that
    ''' is disposed or hidden, not a second login request.
    ''' </summary>
    <Fact>
    Public Sub CancelAtLoginClosesTheProgram()
        Using h As New Harness(Nothing)
            h.No()
            h.Start()
            Assert.Single(h.Prompts)
            Assert.True(h.Main.IsDisposed OrElse Not h.Main.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub BrowseOrganizationGroupAndVenue()
        Using h As New Harness()
            h.Pick(h.Main.lstOrg, "IBN Euro")
            Assert.Equal("EUR", h.Main.labCurrency.Text)
            Assert.Equal({"Default", "Centro"}, h.Main.lstGrp.Items.Cast(Of String)())
            h.Pick(h.Main.lstGrp, "Centro")
            Assert.Equal(2, h.Main.lstVen.Items.Count)
            ' The balance is changed in the host's data just before the venue is picked. The 12.50
            ' expected in b6 therefore has to come from the data at selection time, formatted to
            ' two decimals.
            Venue(100106).bal = 12.5
            h.Pick(h.Main.lstVen, "Centro 1")
            ' The thirteen boxes follow the venue's fields in the order lid, org, grp, ven, typ,
            ' bal, cid, acc, pin, job, tx1, tx2, flg, the same order NewTerminal copies them.
            Assert.Equal({"100106", "IBN Euro", "Centro", "Centro 1", "A", "12.50", "106", "AC100106", "2106", "b", "", "", "0"},
                         {h.Main.b1, h.Main.b2, h.Main.b3, h.Main.b4, h.Main.b5, h.Main.b6, h.Main.b7, h.Main.b8, h.Main.b9, h.Main.b10, h.Main.b11, h.Main.b12, h.Main.b13}.Select(Function(b) b.Text))
            ' Each row of the info list is flattened to its text and first sub-item, giving label
            ' and value pairs.
            Assert.Equal({"COMMUNITY", "IBN", "ORGANIZATION", "IBN Euro", "GROUP", "Centro", "VENUE", "Centro 1"},
                         h.Main.lstInfo.Items.Cast(Of ListViewItem).SelectMany(Function(i) {i.Text, i.SubItems(1).Text}))
        End Using
    End Sub

    ''' <summary>
    ''' The organization is renamed straight in the host data, so only a new call through btnCmy can
    ''' show the new name. The group list must be emptied and TermComsMod.odx reset to -1.
    ''' </summary>
    <Fact>
    Public Sub RefreshCommunityReadsItAgain()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "North Bar")
            Harness.Data.communities(0).org(1).org = "IBN Euro Zone"
            Harness.Click(h.Main.btnCmy)
            Assert.Equal({"IBN Main", "IBN Euro Zone"}, h.Main.lstOrg.Items.Cast(Of String)())
            Assert.Empty(h.Main.lstGrp.Items)
            Assert.Equal(-1, TermComsMod.odx)
        End Using
    End Sub

    ''' <summary>
    ''' The save button is expected red while edits are unsaved and dark green once they reach the
    ''' host. AddPinMap keys the map as account and pin joined by '|', so the new account AC9 must
    ''' map to lid 100102.
    ''' </summary>
    <Fact>
    Public Sub EditAndSaveAVenue()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "North Bar", "North Bar 2")
            h.Main.b4.Text = "North Bar Two"
            h.Main.b6.Text = ""
            Harness.Key(h.Main.b6, Chr(13))
            h.Main.b8.Text = "AC9"
            Assert.Equal(Drawing.Color.Red, h.Main.btnSave.BackColor)
            Harness.Click(h.Main.btnSave)
            Assert.Equal("North Bar Two", Venue(100102).ven)
            Assert.Equal("AC9", Venue(100102).acc)
            Assert.Equal(100102L, Harness.Data.PinMap("AC9|" & Venue(100102).pin))
            Assert.Equal("North Bar Two", h.Main.lstVen.Items(1).Text)
            Assert.Equal(Drawing.Color.DarkGreen, h.Main.btnSave.BackColor)
        End Using
    End Sub

    ''' <summary>
    ''' Right from the last box b13 must wrap to b1, and Up from b1 must wrap back to b13. A quote
    ''' typed into b13 must leave the focus where it is.
    ''' </summary>
    <Fact>
    Public Sub ArrowKeysStepThroughTheBoxesAndWrap()
        Using h As New Harness()
            h.Main.b13.Focus()
            Harness.KeyDown(h.Main.b13, Keys.Right)
            Assert.True(h.Main.b1.Focused)
            Harness.KeyDown(h.Main.b1, Keys.Up)
            Assert.True(h.Main.b13.Focused)
            Harness.Key(h.Main.b13, "'"c)
            Assert.True(h.Main.b13.Focused)
        End Using
    End Sub

    ''' <summary>
    ''' One add asks three questions in this order: name, winning tax, sales tax. The host stores
    ''' the taxes as Single, hence the F literals. The second add queues only the name, and
    ''' AssertAnswered confirms that the existing name is refused before any tax is asked.
    ''' </summary>
    <Fact>
    Public Sub AddGroupAndRefuseAnExistingName()
        Using h As New Harness()
            h.Pick(h.Main.lstOrg, "IBN Main")
            h.Type("Lounge") : h.Type("0.05") : h.Type("0.2")
            Harness.Click(h.Main.btnAddGroup)
            Assert.Equal(0.05F, Group("IBN Main", "Lounge").exx)
            Assert.Equal(0.2F, Group("IBN Main", "Lounge").stx)
            Assert.Contains("Lounge", h.Main.lstGrp.Items.Cast(Of String)())
            h.Type("North Bar")
            Harness.Click(h.Main.btnAddGroup)
            Assert.Equal("ADD GROUP  North Bar  EXISTING NAME", h.Main.labError.Text)
            h.AssertAnswered()
        End Using
    End Sub

    ''' <summary>
    ''' With no organization picked, the queued Yes answers the prompt that refuses the add.
    ''' </summary>
    <Fact>
    Public Sub AddGroupNeedsAnOrganization()
        Using h As New Harness()
            h.Yes()
            Harness.Click(h.Main.btnAddGroup)
            Assert.Equal("ADD GROUP||NEED ORGANIZATION", h.Prompts.Last())
        End Using
    End Sub

    ''' <summary>
    ''' After No, the group must still be in the host. Only after Yes is it removed, and the group
    ''' list must be refreshed without it.
    ''' </summary>
    <Fact>
    Public Sub DeleteAGroupAfterYes()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "South Bar")
            h.No()
            Harness.Click(h.Main.btnDeleteGroup)
            Assert.NotNull(Group("IBN Main", "South Bar"))
            h.Yes()
            Harness.Click(h.Main.btnDeleteGroup)
            Assert.Null(Group("IBN Main", "South Bar"))
            Assert.Equal({"Default", "North Bar"}, h.Main.lstGrp.Items.Cast(Of String)())
        End Using
    End Sub

    ''' <summary>
    ''' NewTerminal appends to the end of the group's venue array, so Last is the new one. Its lid
    ''' is random, from 100000 to 999999 and not used by any venue or account, so the test reads it
    ''' back instead of fixing a value.
    ''' </summary>
    <Fact>
    Public Sub AddAVenueAndSelectIt()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "North Bar")
            Harness.Click(h.Main.btnAddVenue)
            Dim added As veninfo = Group("IBN Main", "North Bar").ven.Last()
            Assert.Equal("NewVenue", added.ven)
            Assert.Equal(added.lid.ToString(), h.Main.b1.Text)
            Assert.Equal("NewVenue", h.Main.b4.Text)
            Assert.Equal(3, h.Main.lstVen.Items.Count)
        End Using
    End Sub

    ''' <summary>
    ''' North Bar holds two venues here (AddAVenueAndSelectIt expects three after adding one), so
    ''' one must remain.
    ''' </summary>
    <Fact>
    Public Sub DeleteAVenueAfterYes()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "North Bar", "North Bar 1")
            h.Yes()
            Harness.Click(h.Main.btnDeleteVenue)
            Assert.Null(Venue(100101))
            Assert.Equal(1, h.Main.lstVen.Items.Count)
        End Using
    End Sub

    ''' <summary>
    ''' The expected value uses the same sum as the host's setJobBalance, amount less paid less
    ''' refunded over the venue's tickets, so the check holds whatever the seed tickets are. The
    ''' button must be enabled again afterwards.
    ''' </summary>
    <Fact>
    Public Sub RefreshEveryBalance()
        Using h As New Harness()
            h.Yes()
            Harness.Click(h.Main.btnRefreshBalance)
            Dim expected As Double = Harness.Data.tickets.Where(Function(t) t.lid = 100101).Sum(Function(t) t.amt - t.pay - t.rfd)
            Assert.Equal(expected, Venue(100101).bal)
            Assert.True(h.Main.btnRefreshBalance.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' With only a group picked, the window must refuse in its error label and record nothing.
    ''' After a venue is picked and Yes is given, exactly that one lid must reach the host.
    ''' </summary>
    <Fact>
    Public Sub KeepAliveResetsTheSelectedTerminalOnly()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "North Bar")
            Harness.Click(h.Main.btnKeepAlive)
            Assert.Equal("PLEASE SELECT A VENUE FIRST", h.Main.labError.Text)
            h.Pick(h.Main.lstVen, "North Bar 2")
            h.Yes()
            Harness.Click(h.Main.btnKeepAlive)
            Assert.Equal({100102L}, Harness.Data.KeepAlives)
        End Using
    End Sub

    ''' <summary>
    ''' The custom answer keeps the prompt form so its layout can be checked after it closes. Fits
    ''' measures the text wrapped to the label's width against the label's height. The label must
    ''' not treat &amp; as a mnemonic, and its bottom must stay above the login panel, the text box
    ''' and the OK button.
    ''' </summary>
    <Fact>
    Public Sub ResetCommunityAfterYes()
        Using h As New Harness()
            Dim q As Question = Nothing
            h.Answer(Of Question)(Sub(f)
                                      q = f
                                      Assert.True(Harness.Fits(f.labText))
                                      f.btnOK.PerformClick()
                                  End Sub)
            Harness.Click(h.Main.btnResetCMY)
            Assert.StartsWith("RESET COMMUNITY||1. SUSPEND BETTING", h.Prompts.Last())
            Assert.False(q.labText.UseMnemonic)
            Assert.True(q.labText.Bottom <= Math.Min(q.pnlLogin.Top, Math.Min(q.txtText.Top, q.btnOK.Top)))
            Assert.Equal("", h.Main.labError.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Every track's crc is set to 4 first so that a reset shows. ResetProgram copies rcs into crc,
    ''' and '1' is expected for each track. The first reset uses the id typed in lower case, which
    ''' FindTrack matches in any case, and the second resets the two tracks selected in the list.
    ''' </summary>
    <Fact>
    Public Sub ResetTrackByIdAndTheSelectedTracks()
        Using h As New Harness()
            For Each t As trackinfo In Harness.Data.tracks
                t.crc = "4"
            Next
            h.Main.txtTid.Text = "gva"
            h.Yes()
            Harness.Click(h.Main.btnResetProgram)
            Assert.Equal("1", Harness.Data.tracks(0).crc)
            h.Main.lstTid.Items(1).Selected = True
            h.Main.lstTid.Items(2).Selected = True
            h.Yes()
            Harness.Click(h.Main.btnResetTrack)
            Assert.Equal({"1", "1", "1"}, Harness.Data.tracks.Select(Function(t) t.crc))
        End Using
    End Sub

    ''' <summary>
    ''' Picking LKP must fill the id, the race 5 and the selector 4. Race official must then be sent
    ''' for race 5, the txtRace value, and not for the selector's 4. notifyRaceOfficial records it
    ''' as id and race joined by '-'.
    ''' </summary>
    <Fact>
    Public Sub SelectATrackAndNotifyRaceOfficial()
        Using h As New Harness()
            h.Pick(h.Main.lstTid, "LKP")
            Assert.Equal("LKP", h.Main.txtTid.Text)
            Assert.Equal("5", h.Main.txtRace.Text)
            Assert.Equal("LAKESIDE PARK", h.Main.labTrk.Text)
            Assert.Equal("10", h.Main.labNrs.Text)
            Assert.Equal(4D, h.Main.numRace.Value)
            h.Yes()
            Harness.Click(h.Main.btnRof)
            Assert.Equal({"LKP-5"}, Harness.Data.Official)
            Assert.Equal("NOTIFY RACE OFFICIAL    IBN-LKP-5 success", h.Main.labError.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The rebuild is expected to register six pins and none for venue 100105, the venue this
    ''' test's name places in the Default group.
    ''' </summary>
    <Fact>
    Public Sub RebuildThePinMapLeavesTheDefaultGroupOut()
        Using h As New Harness()
            h.Yes()
            Harness.Click(h.Main.btnRebuildPinMap)
            Assert.Equal(6, Harness.Data.PinMap.Count)
            Assert.DoesNotContain(100105L, Harness.Data.PinMap.Values)
        End Using
    End Sub

    ''' <summary>
    ''' Sets a three-day range and fetches. VB date literals are month/day/year whatever the
    ''' culture.
    ''' </summary>
    Private Shared Sub GetBets(h As Harness)
        h.Main.dtpStart.Value = #12/14/2026#
        h.Main.dtpEnd.Value = #12/16/2026#
        Harness.Click(h.Main.btnGetWagerDate)
    End Sub

    ''' <summary>
    ''' Each expected count filters the host's tickets to organizations starting with IBN, because
    ''' GetEditTransactions keeps only the called community's organizations. Button2 and Button3
    ''' must drop the track and race filters, since the next count expects the signature filter
    ''' alone. Button1 must in turn drop the signature before the settled filter applies.
    ''' </summary>
    <Fact>
    Public Sub GetBetsWithEachFilter()
        Using h As New Harness()
            GetBets(h)
            Assert.Equal("Transactions= " & Harness.Data.tickets.Where(Function(t) t.org.StartsWith("IBN")).Count(), h.Main.labCount.Text)
            Assert.Equal("IBN:-  2026-12-14  thru  2026-12-16", h.Main.labT.Text)
            h.Main.txtTidx.Text = "GVA"
            h.Main.txtRacx.Text = "1"
            Harness.Click(h.Main.btnGetWagerDate)
            ' The ticket numbers are expected in the host's order.
            Assert.Equal(Harness.Data.tickets.Where(Function(t) t.tid = "GVA" AndAlso t.rac = 1 AndAlso t.org.StartsWith("IBN")).Select(Function(t) t.tic), h.Main.lstTransactions.Items.Cast(Of String)())
            Harness.Click(h.Main.Button2)
            Harness.Click(h.Main.Button3)
            h.Main.txtSigx.Text = "SG03"
            Harness.Click(h.Main.btnGetWagerDate)
            Assert.Equal(Harness.Data.tickets.Where(Function(t) t.sig = "SG03" AndAlso t.org.StartsWith("IBN")).Count(), h.Main.lstTransactions.Items.Count)
            Harness.Click(h.Main.Button1)
            h.Main.chkSettled.Checked = True
            Harness.Click(h.Main.btnGetWagerDate)
            Assert.Equal(Harness.Data.tickets.Where(Function(t) t.flg = 3 AndAlso t.org.StartsWith("IBN")).Count(), h.Main.lstTransactions.Items.Count)
            ' Once a venue is picked, the fetch narrows to its lid. Unchecking settled means no
            ' flag filter remains.
            h.SelectVenue("IBN Main", "North Bar", "North Bar 1")
            h.Main.chkSettled.Checked = False
            Harness.Click(h.Main.btnGetWagerDate)
            Assert.Equal(Harness.Data.tickets.Where(Function(t) t.lid = 100101).Count(), h.Main.lstTransactions.Items.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Row 1 of the list is expected to be tickets(1) of the host. Won and Lost set the status, and
    ''' Lost must also show the flag as settled. Active and Resolved set the flag, and after them
    ''' the status must read ACTIVE.
    ''' </summary>
    <Fact>
    Public Sub ShowABetAndSetItsStatus()
        Using h As New Harness()
            GetBets(h)
            h.Main.lstTransactions.SelectedIndex = 1
            Dim t As transactioninfo = Harness.Data.tickets(1)
            Assert.Equal(t.ven, h.Main.labVen.Text)
            Assert.Equal(t.sts.ToUpper(), h.Main.labSts.Text)
            Harness.Click(h.Main.btnWon)
            Assert.Equal("WON", h.Main.labSts.Text)
            Harness.Click(h.Main.btnLost)
            Assert.Equal("LOST", h.Main.labSts.Text)
            Assert.Equal("SETTLED", h.Main.labFlg.Text)
            Harness.Click(h.Main.btnActive)
            Assert.Equal("ACTIVE", h.Main.labFlg.Text)
            Harness.Click(h.Main.btnResolved)
            Assert.Equal("RESOLVED", h.Main.labFlg.Text)
            Assert.Equal("ACTIVE", h.Main.labSts.Text)
        End Using
    End Sub

    ''' <summary>
    ''' 7.5 is 3% of 250, so the rate applied is 0.03. The group is picked before the fetch because
    ''' an update needs one, as the next test shows.
    ''' </summary>
    <Fact>
    Public Sub UpdateABetWithTheWinningTax()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "North Bar")
            GetBets(h)
            h.Main.lstTransactions.SelectedIndex = 0
            Harness.Click(h.Main.btnWon)
            h.Main.txtPay.Text = "250"
            Harness.Click(h.Main.btnUpdate)
            Dim t As transactioninfo = Harness.Data.tickets(0)
            Assert.Equal("WON", t.sts)
            Assert.Equal(250.0, t.pay)
            Assert.Equal(7.5, t.wtx)
        End Using
    End Sub

    ''' <summary>
    ''' Without a group, the update is refused with a prompt. Once a group is picked and the list
    ''' fetched again, btnCancel marks the bet, and the update asks first: after No the amount must
    ''' be unchanged, and after Yes the status must be CANCEL with a zero amount.
    ''' </summary>
    <Fact>
    Public Sub UpdateACancelAsksFirstAndNeedsAGroup()
        Using h As New Harness()
            GetBets(h)
            h.Main.lstTransactions.SelectedIndex = 0
            h.Yes()
            Harness.Click(h.Main.btnUpdate)
            Assert.Equal("SELECT AN ORGANIZATION/GROUP", h.Prompts.Last())
            h.SelectVenue("IBN Main", "North Bar")
            GetBets(h)
            h.Main.lstTransactions.SelectedIndex = 0
            Harness.Click(h.Main.btnCancel)
            h.No()
            Harness.Click(h.Main.btnUpdate)
            Assert.NotEqual(0.0, Harness.Data.tickets(0).amt)
            h.Yes()
            Harness.Click(h.Main.btnUpdate)
            Assert.Equal("CANCEL", Harness.Data.tickets(0).sts)
            Assert.Equal(0.0, Harness.Data.tickets(0).amt)
        End Using
    End Sub

    ''' <summary>
    ''' Two Yes answers are queued before each action. For finalize, its last prompt must read
    ''' COMPLETE. For cancel, the last two prompts must name each ticket, and the window's own copy
    ''' in TermComsMod.tx must be updated too. AssertAnswered shows none of the four answers went
    ''' unused.
    ''' </summary>
    <Fact>
    Public Sub FinalizeAndCancelTheSelectedBets()
        Using h As New Harness()
            GetBets(h)
            h.Main.lstTransactions.SetSelected(0, True)
            h.Main.lstTransactions.SetSelected(3, True)
            h.Yes() : h.Yes()
            Harness.Click(h.Main.btnFinalize)
            Assert.Equal({3, 3}, {Harness.Data.tickets(0).flg, Harness.Data.tickets(3).flg})
            Assert.Equal("COMPLETE", h.Prompts.Last())
            h.Yes() : h.Yes()
            Harness.Click(h.Main.btnCancelBet)
            Assert.Equal({"Cancel", "Cancel"}, {Harness.Data.tickets(0).sts, Harness.Data.tickets(3).sts})
            Assert.Equal({"CANCEL " & Harness.Data.tickets(0).tic, "CANCEL " & Harness.Data.tickets(3).tic}, h.Prompts.Skip(h.Prompts.Count - 2))
            Assert.Equal({"Cancel", "Cancel"}, {TermComsMod.tx.trx(0).sts, TermComsMod.tx.trx(3).sts})
            h.AssertAnswered()
        End Using
    End Sub

    ''' <summary>
    ''' With nothing selected, the window must report in its error label and not prompt, so no
    ''' answer is queued.
    ''' </summary>
    <Fact>
    Public Sub FinalizeWithNothingSelectedSaysSo()
        Using h As New Harness()
            Harness.Click(h.Main.btnFinalize)
            Assert.Equal("NO TRANACTIONS SELECTED", h.Main.labError.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The account form is found among the open forms. Closing it must send each edited field. The
    ''' field name fee matches the Fee property by prefix, and 'abc' fails Convert.ChangeType, so
    ''' the host answers BAD VALUE abc FOR fee. The city and VIP edits must still be kept, and the
    ''' fee must stay 0.
    ''' </summary>
    <Fact>
    Public Sub EditAVenueAccountSendsTheEditsOnClose()
        Using h As New Harness()
            h.SelectVenue("IBN Main", "North Bar", "North Bar 1")
            Harness.Click(h.Main.btnEditAccount)
            Dim ua As UTDaccount = Application.OpenForms.OfType(Of UTDaccount)().Single()
            Assert.Equal("northbar1", ua.txtUser.Text)
            ua.txtCity.Text = "Harbour"
            ua.txtVIP.Text = "True"
            ua.txtFee.Text = "abc"
            h.Yes()
            ua.btnClose.PerformClick()
            Assert.Equal("BAD VALUE abc FOR fee", h.Prompts.Last())
            Dim acc As accountClass = Harness.Data.accounts.First(Function(a) a.lid = 100101)
            Assert.Equal("Harbour", acc.city)
            Assert.True(acc.VIP)
            Assert.Equal("BAD VALUE abc FOR fee", ua.labError.Text)
            Assert.Equal(0.0, acc.Fee)
        End Using
    End Sub

    ''' <summary>
    ''' Three clicks must bring the mode back to its start, so the mode cycles through three values.
    ''' From mode 1, one click must give mode 2, labelled US dollar and kept in the settings as the
    ''' text "2".
    ''' </summary>
    <Fact>
    Public Sub ReportModeCyclesAndIsKeptInTheSettings()
        Using h As New Harness()
            Dim start As Integer = TermComsMod.ReportMode
            Harness.Click(h.Main.btnReport)
            Harness.Click(h.Main.btnReport)
            Harness.Click(h.Main.btnReport)
            Assert.Equal(start, TermComsMod.ReportMode)
            h.Main.SetReportMode(1)
            Harness.Click(h.Main.btnReport)
            Assert.Equal("REPORT US DOLLAR", h.Main.btnReport.Text)
            Assert.Equal("2", Global.TermComsDORLERIA.My.MySettings.Default.reportMode)
        End Using
    End Sub

    ''' <summary>
    ''' The bank balance arrives after the pick rather than within it, hence the wait. The balance
    ''' timer is expected at 60000 ms, one minute.
    ''' </summary>
    <Fact>
    Public Sub BankBalanceShowsOnceAnOrganizationIsChosen()
        Using h As New Harness()
            h.Pick(h.Main.lstOrg, "IBN Euro")
            WaitFor(Function() h.Main.labBank.Text = "18,000.00")
            Assert.Equal(60000, h.Main.balanceTimer.Interval)
        End Using
    End Sub

    ''' <summary>
    ''' The idle tracker's private last-input time is pushed 90 seconds back, and the label must
    ''' then start with 'Inactive 9'. After a login to SOL is queued, the time is pushed six minutes
    ''' back, and the window must ask for the login again and load SOL's organizations.
    ''' </summary>
    <Fact>
    Public Sub InactivityIsShownAndPastTheIdleMinutesTheLoginIsAskedAgain()
        Using h As New Harness()
            Dim idle As Object = GetType(TermComsMain).GetField("_inactiveTimeRetriever", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(h.Main)
            Dim last As Reflection.FieldInfo = GetType(cIdleTime).GetField("lastInput", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            last.SetValue(idle, Date.Now.AddSeconds(-90))
            WaitFor(Function() h.Main.labInactive.Text.StartsWith("Inactive 9"))
            h.Login("SOL", "manager", "secret3")
            last.SetValue(idle, Date.Now.AddMinutes(-6))
            WaitFor(Function() h.Main.lstOrg.Items.Contains("SOL Peso"))
        End Using
    End Sub

    ''' <summary>
    ''' Mode 1 is saved, then mode 2 is set without saving. Closing the window must save the
    ''' settings, so reloading them is expected to give "2", not the saved "1".
    ''' </summary>
    <Fact>
    Public Sub CloseSavesTheSettings()
        Using h As New Harness()
            h.Main.SetReportMode(1)
            Global.TermComsDORLERIA.My.MySettings.Default.Save()
            h.Main.SetReportMode(2)
            Harness.Click(h.Main.btnClose)
            Assert.True(h.Main.IsDisposed)
            Global.TermComsDORLERIA.My.MySettings.Default.Reload()
            Assert.Equal("2", Global.TermComsDORLERIA.My.MySettings.Default.reportMode)
        End Using
    End Sub
End Class
