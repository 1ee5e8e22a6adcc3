' Backs the main form's actions for the community, organization, group and venue selection,
' together with report launching and bet editing. Most work goes through wsd calls that return a
' status string, and only the exact text "success" counts as success. The selection is held in
' shared fields: the names cmy, org, grp and ven, the indexes odx, gdx and vdx into
' cy.org(...).grp(...).ven(...), and lid. After a structural change, cy is reloaded from
' wsd.GetCommunity(CmyName) and the indexes are reset or recomputed. Risky actions first ask for
' confirmation through qes.message, and each then disables its button until the call returns.
Imports System
Imports System.Drawing.Printing
Imports Neodynamic.SDK.Barcode
Imports System.Text.RegularExpressions
Imports iTextSharp
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class TermComsMain
    Inherits System.Windows.Forms.Form

#Region "     MAIN APP"
    ''' <summary>
    ''' Rebuilds lstInfo as four rows in a fixed order: community, organization, group, venue. Each
    ''' row holds a label in the first column and the current selection string as a subitem.
    ''' </summary>
    Private Sub DisplaySelected()
        Try
            labError.Text = Nothing
            lstInfo.Items.Clear()
            Dim lvi As New ListViewItem
            lvi.Text = "COMMUNITY"
            lvi.SubItems.Add(cmy)
            lstInfo.Items.Add(lvi)
            ' A fresh ListViewItem is needed for each row, because WinForms refuses to add the
            ' same item instance to a list twice.
            lvi = New ListViewItem
            lvi.Text = "ORGANIZATION"
            lvi.SubItems.Add(org)
            lstInfo.Items.Add(lvi)
            lvi = New ListViewItem
            lvi.Text = "GROUP"
            lvi.SubItems.Add(grp)
            lstInfo.Items.Add(lvi)
            lvi = New ListViewItem
            lvi.Text = "VENUE"
            lvi.SubItems.Add(ven)
            lstInfo.Items.Add(lvi)
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing unless VenChanged is True. Reads the venue from box(1) through box(13) by
    ''' position. The Parse calls on boxes 1, 6, 7 and 13 throw on non-numeric text, and this method
    ''' has no handler of its own for that.
    ''' </summary>
    Private Sub UpdateVenue()
        If VenChanged = True Then
            Dim strSts As String
            Dim vx As IBN.veninfo
            Dim newVen As IBN.Venue
            labError.Text = Nothing
            newVen = New IBN.Venue
            newVen.lid = Long.Parse(box(1).Text)
            newVen.org = box(2).Text.Trim
            newVen.grp = box(3).Text.Trim
            newVen.ven = box(4).Text.Trim
            newVen.typ = box(5).Text.Trim
            newVen.bal = Double.Parse(box(6).Text)
            ' The text is parsed as a Double and then rounded by CLng, so "12.0" is accepted. CLng
            ' rounds halves to even: "12.5" becomes 12 and "13.5" becomes 14.
            newVen.cid = CLng(Double.Parse(box(7).Text))
            newVen.acc = box(8).Text.Trim
            newVen.pin = box(9).Text.Trim
            newVen.job = box(10).Text.Trim
            newVen.tx1 = box(11).Text.Trim
            newVen.tx2 = box(12).Text.Trim
            newVen.flg = Integer.Parse(box(13).Text)

            strSts = wsd.UpdateVenue(newVen)
            ' The pin map is sent only once the venue is stored, so either failure is shown below.
            If strSts = "success" Then strSts = wsd.AddPinMap(newVen.lid, newVen.acc, newVen.pin)
            If strSts = "success" Then
                ' On success, the saved values are written to vx, the entry at the current odx,
                ' gdx and vdx. This relies on those indexes still pointing at the venue that was
                ' edited.
                vx = cy.org(odx).grp(gdx).ven(vdx)
                vx.lid = newVen.lid
                vx.org = newVen.org
                vx.grp = newVen.grp
                vx.ven = newVen.ven
                vx.typ = newVen.typ
                vx.bal = newVen.bal
                vx.cid = newVen.cid
                vx.acc = newVen.acc
                vx.pin = newVen.pin
                ' pcc and ppn are set to "0" on every successful save, whatever they held before.
                vx.pcc = "0"
                vx.ppn = "0"
                vx.job = newVen.job
                vx.tx1 = newVen.tx1
                vx.tx2 = newVen.tx2
                vx.flg = newVen.flg
                btnSave.BackColor = Color.DarkGreen
                ' Clearing the flag means later calls skip the save until an edit sets VenChanged
                ' again.
                VenChanged = False
                DisplayVen()
            Else
                displayErrorMessage("ERROR " & strSts)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Needs a selected group (gdx &gt;= 0) and a confirmation. After a delete, the indexes are set
    ''' to -1 because positions in the reloaded cy no longer match the old selection.
    ''' </summary>
    Private Sub DeleteGroup()
        Dim result As String
        Try
            labError.Text = Nothing
            If gdx < 0 Then Exit Sub
            If (qes.message(4, "DELETE GROUP", "DELETE GROUP " & grp) = False) Then Exit Sub
            result = wsd.DeleteGroup(org, grp)
            If result = "success" Then
                cy = wsd.GetCommunity(CmyName)
                gdx = -1
                vdx = -1
                DisplayGrp()
                lstVen.Items.Clear()
            Else
                ' This failure path uses a sound and labError rather than displayErrorMessage.
                PlaySimpleSound()
                labError.Text = "ERROR " & result
            End If

        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Needs an organization. Prompts for a name, then a winning tax rate, then a sales tax rate,
    ''' and sends all of them to wsd.AddGroup.
    ''' </summary>
    Private Sub AddNewGroup()
        Dim rW As Double
        Dim rT As Double
        Dim result As String
        Dim ngrp As String
        labError.Text = Nothing
        If org = "" Then
            qes.message(3, "ADD GROUP", "ADD GROUP||NEED ORGANIZATION")
            Exit Sub
        End If
        Try
            rT = 0.0
            rW = 0.0
            If qes.message(2, "ADD GROUP", "ADD NEW GROUP|TO " & org & " ORGANIZATION||Enter the Group Name") = True Then
                ' The name must be captured here, because the later prompts overwrite qes.textOut
                ' with the tax rate answers.
                ngrp = qes.textOut.Trim
                ' A -1 from GetGdx is taken to mean the name is not in use. Any other value falls
                ' to the existing-name error.
                If (GetGdx(qes.textOut) = -1) Then
                    If (qes.message(2, "NEW GROUP", "ENTER THE WINNING TAX RATE||eg 0.03 = 3% Tax Rate")) Then
                        ' A cancelled prompt or unparsable text leaves the rate at 0.0. Typing
                        ' "0.03" gives rW = 0.03, which is 3%.
                        If Not Double.TryParse(qes.textOut, rW) Then
                            rW = 0.0
                        End If
                    End If
                    If (qes.message(2, "NEW GROUP", "ENTER THE SALES TAX RATE||eg 0.10 = 10% Tax Rate")) Then
                        If Not Double.TryParse(qes.textOut, rT) Then
                            rT = 0.0
                        End If
                    End If
                    ' The group name is passed twice, the second time lowercased.
                    result = wsd.AddGroup(CmyName, org, ngrp, ngrp.ToLower, rW, rT)
                    If result = "success" Then
                        cy = wsd.GetCommunity(CmyName)
                        DisplayGrp()
                    End If
                Else
                    displayErrorMessage("ADD GROUP  " & qes.textOut & "  EXISTING NAME")
                End If
            End If
        Catch ex As Exception
            displayErrorMessage("ADD GROUP ERROR " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Needs both an organization and a group. Creates a placeholder venue on the server
    ''' ("NewVenue", type "A", job "b", zero balance) and then selects it.
    ''' </summary>
    Private Sub AddNewVenue()
        Dim vn As IBN.Venue

        If (odx < 0) Or (gdx < 0) Then
            ans = qes.message(3, "ADD NEW VENUE", "Organization||and||Group||needed")
            Exit Sub
        End If
        ClearVenue()
        vn = New IBN.Venue
        vn.lid = 0
        vn.org = cy.org(odx).org
        vn.grp = cy.org(odx).grp(gdx).grp
        vn.ven = "NewVenue"
        vn.typ = "A"
        vn.bal = 0
        vn.cid = 0
        vn.acc = " "
        vn.pin = " "
        vn.job = "b"
        vn.tx1 = " "
        vn.tx2 = " "
        vn.flg = 0
        ' NewTerminal returns a venue whose exm field carries the status. lid and ven are then
        ' taken from that returned object.
        vn = wsd.NewTerminal(vn)
        If vn.exm = "success" Then
            lid = vn.lid
            ven = vn.ven
            cy = wsd.GetCommunity(CmyName)
            ' vdx becomes nvn, which LidExists also treats as the last valid venue index. The new
            ' venue is therefore assumed to be last in the group.
            vdx = cy.org(odx).grp(gdx).nvn
            DisplayVen()
            SelectVenue()
        Else
            PlaySimpleSound()
            btnSave.BackColor = Color.Red
            ' With VenChanged False, UpdateVenue will not try to Long.Parse the "ADD FAILED" text
            ' written into box(1).
            VenChanged = False
            box(1).Text = "ADD FAILED"
        End If

    End Sub
    ''' <summary>
    ''' Asks for confirmation, then calls setJobBalance. The button is disabled during the call and
    ''' re-enabled even if the call throws.
    ''' </summary>
    Private Sub ResetTerminalBalance()
        btnRefreshBalance.Enabled = False
        If qes.message(4, "TERMINAL BALANCE REFRESH", "REFRESH ALL TERMINALS BALANCE") = True Then
            btnRefreshBalance.BackColor = Color.Green
            ' DoEvents lets the green color paint before the blocking service call starts.
            Application.DoEvents()
            Try
                wsd.setJobBalance()
            Catch ex As Exception
                displayErrorMessage("REFRESH TERMINALS BALANCE:- " & ex.Message)
            End Try
        End If
        btnRefreshBalance.Enabled = True
    End Sub
    ''' <summary>
    ''' The four selections are checked in hierarchy order, and the first one missing is reported.
    ''' Only the current venue's lid is sent.
    ''' </summary>
    Private Sub ResetTermionalKeepAlive()
        If cmy = "" Then displayErrorMessage("PLEASE SELECT A COMMUNITY FIRST") : Exit Sub
        If org = "" Then displayErrorMessage("PLEASE SELECT A ORGANIZATION FIRST") : Exit Sub
        If grp = "" Then displayErrorMessage("PLEASE SELECT A GROUP FIRST") : Exit Sub
        If ven = "" Then displayErrorMessage("PLEASE SELECT A VENUE FIRST") : Exit Sub
        btnKeepAlive.Enabled = False
        If qes.message(4, "TERMINAL KEEPALIVE", "RESET TERMINALS KEEPALIVE") = True Then
            Try
                wsd.ResetTermialKeepAlive(lid)
            Catch ex As Exception
                displayErrorMessage("RESET KEEPALIVE:- " & ex.Message)
            End Try
        End If
        btnKeepAlive.Enabled = True
    End Sub
    Private Sub ResetCmy()
        If cmy = "" Then displayErrorMessage("PLEASE SELECT A COMMUNITY FIRST") : Exit Sub
        btnResetCMY.Enabled = False
        ' The confirmation text lists the effects of the reset on every terminal in cmy. The reset
        ' is sent with False as its second argument.
        If qes.message(4, "RESET COMMUNITY", "RESET COMMUNITY" & _
                       "||1. SUSPEND BETTING FOR 30 SECONDS" & _
                       "|2. CLEAR UN-SENT BETS" & _
                       "|3. REFRESH ALL TRACKS & SPORTS" & _
                       "||ALL TERMINALS WILL BE AFFECTED" & _
                       "|IN THE COMMUNITY = " & cmy) Then
            Try
                wsd.ResetCommunity(cmy, False)
            Catch ex As Exception
                displayErrorMessage("WARNING COMMUNITY RESET, NOT CONFIRMED:- " & ex.Message)
            End Try
        End If
        btnResetCMY.Enabled = True
    End Sub
    Private Sub ResetTid()
        ' The tid field is set from txtTid, uppercased, before the checks. It keeps that value
        ' even when the method exits early.
        tid = txtTid.Text.ToUpper
        If cmy = "" Then displayErrorMessage("PLEASE SELECT A COMMUNITY FIRST") : Exit Sub
        If tid = "" Then displayErrorMessage("PLEASE SELECT A TRACK FIRST") : Exit Sub
        btnResetProgram.Enabled = False
        If qes.message(4, "RESET TRACK", "EXECUTE A TRACK RESET||TRACK ID = " & tid) = True Then
            btnResetProgram.BackColor = Color.LightGreen
            Application.DoEvents()
            Try
                wsd.ResetProgram(tid)
            Catch ex As Exception
                displayErrorMessage("WARNING SYSTEM RESET, NOT CONFIRMED" & ex.Message)
            End Try
            ' The color goes back to DarkSlateGray whether the call succeeded or threw.
            btnResetProgram.BackColor = Color.DarkSlateGray
        End If
        btnResetProgram.Enabled = True
    End Sub
    Private Sub Raceofficial()
        labError.Text = Nothing
        Dim sts As String = String.Empty
        ' This local tid hides the form field and is not uppercased, unlike in ResetTid.
        Dim tid As String = txtTid.Text
        Dim rac As String = txtRace.Text
        ' In VB, comparing a String to Nothing is also true for "", so an empty text box stops
        ' here.
        If tid = Nothing Then displayErrorMessage("PLEASE SELECT A TRACK FIRST") : Exit Sub
        If rac = Nothing Then displayErrorMessage("PLEASE SELECT A RACE FIRST") : Exit Sub
        btnRof.Enabled = False
        If qes.message(4, "RACE OFFICIAL", "NOTIFICATION||DO YOU WANT TO||EXECUTE A||NOTIFY RACE OFFICIAL?") = True Then
            btnRof.BackColor = Color.LightGreen
            Try
                ' CInt throws on text such as "5a". The Catch then reports the notification as not
                ' confirmed.
                sts = wsd.notifyRaceOfficial(cmy, tid, CInt(rac))
                labError.Text = "NOTIFY RACE OFFICIAL    " & cmy & "-" & tid & "-" & rac & " " & sts
            Catch ex As Exception
                PlaySimpleSound()
                labError.Text = "NOTIFY RACE OFFICIAL    NOT CONFIRMED, " & ex.Message
            End Try
            btnRof.BackColor = Color.DarkSlateGray
        End If
        btnRof.Enabled = True
    End Sub
    Private Sub SendMessage()
        If cmy = "" Then displayErrorMessage("SELECT COMMUNITY") : Exit Sub
        ' If the message form already has a handle, it is closed. Otherwise a new one is shown
        ' modally, and ShowDialog blocks until it closes.
        If msg.IsHandleCreated Then
            msg.Close()
        Else
            msg = New SndMsg
            msg.ShowDialog(Me)
        End If
    End Sub
#End Region

#Region "   REPORTS"
    ''' <summary>
    ''' Every report method here follows the same pattern. It asks cal for a date range, and only on
    ''' OK creates a new Reports and passes cal.sDate and cal.eDate. When cmy is "AFC", this one
    ''' uses the teller variant.
    ''' </summary>
    Private Sub TransactionPrint()
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            If cmy = "AFC" Then
                pnt.displayTellerTransactions(cal.sDate, cal.eDate)
            Else
                pnt.displayTransactions(cal.sDate, cal.eDate)
            End If
        End If
    End Sub
    Private Sub OutsPrint()
        ' The outs report needs an organization. Without one, only labError is set and no dialog
        ' opens.
        If org = "" Then
            labError.Text = "SELECT ORGANIZATION.    LOCAL ORGANIZATIONAL RATES REQUIRED."
            Exit Sub
        End If
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            Dim result As String = pnt.displayOuts(cal.sDate, cal.eDate)
            If result <> "success" Then labError.Text = result
        End If
    End Sub
    ''' <summary>
    ''' Needs no date range. A failure beeps as well as showing the message.
    ''' </summary>
    Private Sub VenueListPrint()
        Dim result As String
        pnt = New Reports
        result = pnt.displayVenueList(True)
        If result <> "success" Then
            labError.Text = result
            PlaySimpleSound()
        End If
    End Sub
    ''' <summary>
    ''' This report's return value is ignored, so any failure goes unreported here.
    ''' </summary>
    Private Sub DateSummaryPrint()
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            pnt.displayTransactionDate(cal.sDate, cal.eDate)
        End If
    End Sub
    Public Sub BetViewPrint()
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            Dim result As String = pnt.displayBetView(cal.sDate, cal.eDate)
            If result <> "success" Then labError.Text = result
        End If
    End Sub
    Public Sub TaxPrint()
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            Dim result As String = pnt.displayTaxes(cal.sDate, cal.eDate)
            If result <> "success" Then labError.Text = result
        End If
    End Sub
    Public Sub CashReportPrint()
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            Dim result As String = pnt.displayCashReport(cal.sDate, cal.eDate)
            If result <> "success" Then labError.Text = result
        End If
    End Sub
    Public Sub CashSummaryPrint()
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            Dim result As String = pnt.displayCashReportSummary(cal.sDate, cal.eDate)
            If result <> "success" Then labError.Text = result
        End If
    End Sub
    Private Sub TracksReportPrint()
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            Dim result As String = pnt.displayTracksReport(cal.sDate, cal.eDate)
            If result <> "success" Then labError.Text = result
        End If
    End Sub
    ''' <summary>
    ''' Like DateSummaryPrint, the result is ignored.
    ''' </summary>
    Private Sub DayReportPrint()
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            pnt.displayDayReport(cal.sDate, cal.eDate)
        End If
    End Sub
    Private Sub VenueSummaryPrint()
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            pnt.displayTransactionsVenue(cal.sDate, cal.eDate)
        End If
    End Sub
#End Region

#Region "          EDIT BETS BY RECORD LOCATOR"
    ''' <summary>
    ''' Linear search over every venue in cy. The loop bounds nog, ngp and nvn are used inclusively
    ''' as last indexes.
    ''' </summary>
    Private Function LidExists(ByVal x As Long) As Boolean
        Dim a, b, c As Integer
        Dim found As Boolean = False
        Try
            For a = 0 To cy.nog
                For b = 0 To cy.org(a).ngp
                    For c = 0 To cy.org(a).grp(b).nvn
                        ' Exit For only leaves the innermost loop, so the found flag is checked
                        ' again at each outer level. If an exception occurs, the result found so
                        ' far is returned.
                        If cy.org(a).grp(b).ven(c).lid = x Then found = True : Exit For
                    Next 'c
                    If found = True Then Exit For
                Next 'b
                If found = True Then Exit For
            Next 'a
        Catch ex As Exception
            displayErrorMessage("ERROR " & ex.Message)
        End Try
        Return found
    End Function
    ''' <summary>
    ''' Picks a random 6-digit lid not already present in cy, retrying until LidExists returns
    ''' False.
    ''' </summary>
    Private Function NextLid() As Long
        Dim random As New Random
        Dim x As Double = 0
        ' Get the next 6 digit number starting with 100000
        Dim done As Boolean = False
        While done = False
            ' NextDouble is in [0,1), so x is in [0, 999995). For example, 0.05 gives 49999.75,
            ' which is shifted to 149999.75, and CLng then yields 150000.
            x = random.NextDouble * 999995
            If x < 100000 Then x += 100000
            ' The same CLng conversion is used for the check and for the return value, so the
            ' number that was checked is the number returned.
            If LidExists(CLng(x)) = False Then done = True
        End While
        Return CLng(x)
    End Function
    ''' <summary>
    ''' Rebuilds the transaction list for the current selection, dates and filters. The wait cursor
    ''' is restored even on error, because the Catch does not rethrow.
    ''' </summary>
    Private Sub GetBets()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim c As Integer = 0
            Dim x As Integer = 0
            Dim str As String = String.Empty
            Dim sDate As String = TermComsMod.sDt
            Dim eDate As String = TermComsMod.eDt
            labError.Text = Nothing
            ClearBet()
            lstTransactions.Items.Clear()

            ' Builds the header from the non-empty names joined with "-". For example, cmy "A",
            ' org "" and grp "G" give "A-G".
            If cmy <> "" Then str = cmy
            If org <> "" Then str = str & "-" & org
            If grp <> "" Then str = str & "-" & grp
            If ven <> "" Then str = str & "-" & ven
            If cmy = "ATR" Then
                ' For "ATR", the reformatted dates are used only in the header. The query at
                ' GetEditTransactions still receives sDt and eDt.
                sDate = Date.Parse(TermComsMod.sDt).ToString("dd-MM-yyyy")
                eDate = Date.Parse(TermComsMod.eDt).ToString("dd-MM-yyyy")
            End If
            labT.Text = str & ":-  " & sDate & "  thru  " & eDate
            labCount.Text = "Transactions=0"
            tid = txtTidx.Text.Trim
            sig = txtSigx.Text.Trim
            ' An empty race box means 0. Non-numeric text throws, and the error is shown by the
            ' Catch.
            If txtRacx.Text.Trim = "" Then rac = 0 Else rac = CInt(txtRacx.Text)
            ' Only one status filter is used: the first checked box in the order active (1),
            ' resolved (2), settled (3). If none is checked, the filter is 0.
            If chkActive.Checked = True Then
                c = 1
            ElseIf chkResolved.Checked = True Then
                c = 2
            ElseIf chkSettled.Checked = True Then
                c = 3
            Else
                c = 0
            End If
            tx = wsd.GetEditTransactions(lid, org, grp, sDt, eDt, tid, sig, rac, c, "0")
            lstTransactions.BeginUpdate()
            ' Tickets are added in tx.trx order, so an item's position in the list equals its
            ' index in tx.trx.
            For x = 0 To tx.ntx - 1
                lstTransactions.Items.Add(tx.trx(x).tic)
            Next
            lstTransactions.EndUpdate()
            labCount.Text = "Transactions= " & tx.ntx.ToString
            ' stx is reset because the previous selection index no longer refers to the rebuilt
            ' list.
            stx = -1
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Blanks every bet detail label and both editable amount boxes.
    ''' </summary>
    Private Sub ClearBet()
        labTid.Text = Nothing
        labTrk.Text = Nothing
        labVen.Text = Nothing
        labDat.Text = Nothing
        labSig.Text = Nothing
        labRac.Text = Nothing
        labDol.Text = Nothing
        labTps.Text = Nothing
        labTxt.Text = Nothing
        labExr.Text = Nothing
        labAmt.Text = Nothing
        labCdt.Text = Nothing
        labSts.Text = Nothing
        labFlg.Text = Nothing
        txtPay.Text = Nothing
        txtRfd.Text = Nothing
    End Sub
    ''' <summary>
    ''' Sends an edited bet to wsd.UpdateTransaction. The ticket comes from the selected item's
    ''' text, while the date, serial, status and amount come from tx.trx(stx), so stx must match the
    ''' selection.
    ''' </summary>
    Private Sub UpdateTrx()
        Dim rate As Single
        Dim pay As Double
        Dim trx As IBN.transactioninfo
        Dim str As String

        Try
            If (org = "") Or (grp = "") Then qes.message(3, "UPDATE TRX", "SELECT AN ORGANIZATION/GROUP") : Exit Sub
            rate = 0.0
            pay = 0
            trx = New IBN.transactioninfo
            labError.Text = Nothing

            If lstTransactions.SelectedItems.Count > 0 Then
                trx.tic = CStr(lstTransactions.SelectedItems(0))
                trx.dat = tx.trx(stx).dat
                trx.ser = tx.trx(stx).ser
                trx.sts = tx.trx(stx).sts
                trx.amt = tx.trx(stx).amt

                If trx.sts.ToUpper = "CANCEL" Then
                    If qes.message(4, "UPDATE TRX", "THIS WILL CANCEL THE BET||IT IS NON-REVERSIBLE||THIS WILL NOT SEND A CANCEL TICKET TO TOTE" & _
                                   "||DO YOU WISH TO CONTINUE ANYWAY?") = True Then
                        ' A cancelled bet is zeroed on all three amounts, but only after the user
                        ' confirms.
                        trx.amt = 0.0
                        trx.rfd = 0.0
                        trx.pay = 0.0
                        txtPay.Text = "0.00"
                        txtRfd.Text = "0.00"
                    Else
                        Exit Sub
                    End If
                Else
                    ' A failed TryParse leaves pay at 0. The value is echoed back formatted, so
                    ' 1234.5 shows as "1,234.50" under an English culture.
                    Double.TryParse(txtPay.Text, pay)
                    txtPay.Text = pay.ToString("N")
                    trx.pay = pay
                    ' The refund is set only when its text parses. The pay variable is reused here
                    ' only as the parse target.
                    If Double.TryParse(txtRfd.Text, pay) Then trx.rfd = pay
                    ' These lines reassign the form-wide odx and gdx, which UpdateVenue and
                    ' AddNewVenue also rely on.
                    odx = GetOdx(org)
                    gdx = GetGdx(grp)
                    rate = cy.org(odx).grp(gdx).exx
                    ' The winning tax is the group's exx rate times pay, rounded to 2 places. For
                    ' example, a rate of 0.25 on 200 gives 50.00. A rate of 0 leaves wtx unset.
                    If rate > 0 Then trx.wtx = Math.Round((rate * trx.pay), 2)
                End If
                trx.cdt = Date.Now.ToString("yyyy-MM-dd")
                ' "HH" is the 24-hour clock, so 14:05 is stored as "14:05".
                trx.ctm = Date.Now.ToString("HH:mm")
                trx.flg = flg

                trx.ldx = tx.trx(stx).lid  'original bet terminal data
                trx.vns = tx.trx(stx).ven

                ' The bet fields are cleared whether or not the update succeeded.
                str = wsd.UpdateTransaction(trx)
                If str <> "success" Then displayErrorMessage("BET EDIT, CHANGES WERE NOT RECORDED! " & str)
                ClearBet()
            Else
                displayErrorMessage("BET EDIT, NO TICKETS SELECTED")
            End If
        Catch ex As Exception
            displayErrorMessage("BET EDIT, CHANGES WERE NOT RECORDED! " & ex.Message)
        End Try
    End Sub

#End Region

End Class
