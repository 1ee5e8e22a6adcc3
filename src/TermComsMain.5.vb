' Event handling for the terminal communications main form. List clicks store the chosen
' organization, group, venue, track and transaction in form-level fields (org, grp, ven, lid, tid,
' stx), and later handlers read those fields. Bet viewing and status edits work on the tx.trx
' entry at index stx, with the form field flg mirroring that entry's flag. Thirteen venue edit
' boxes share one set of handlers, keyed by their Tag, and mark the venue as changed for saving.
' Most buttons hand off to print or service routines or toggle secondary forms, and two timers
' poll for user inactivity and the bank balance.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Softgroup.NetResize

Partial Public Class TermComsMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Changes the current bet's status and flag in memory only, then redisplays it. Flag codes are
    ''' 1 ACTIVE, 2 RESOLVED and 3 SETTLED. RESOLVED and SETTLED change only the flag and keep the
    ''' text status. WON changes only the text and keeps the flag that DisplayBet loaded. LOST,
    ''' REFUND and CANCEL set both the text and flag 3.
    ''' </summary>
    Private Sub SetStatus(a As String)
        ' stx is -1 when no bet is chosen, for example right after a track click.
        If stx < 0 Then Exit Sub
        With tx.trx(stx)
            Select Case a
                Case "ACTIVE"
                    .sts = a
                    flg = 1
                Case "RESOLVED"
                    flg = 2
                Case "SETTLED"
                    flg = 3
                Case "LOST"
                    .sts = a
                    flg = 3
                Case "WON"
                    .sts = a ' won stays active, flg remains the same
                Case "REFUND"
                    .sts = a
                    flg = 3
                Case "CANCEL"
                    .sts = a
                    flg = 3
            End Select
            ' Writes the flag back to the entry, so a later DisplayBet reloads the same value into
            ' flg.
            .flg = flg
            DisplayBet()
        End With
    End Sub

    Private Sub SelectSerialNumber()
        labError.Text = Nothing
        If lstTransactions.SelectedItems.Count <= 0 Then Exit Sub
        If chkDisplayResult.Checked = False Then
        End If
        ' With several rows selected, ListBox.SelectedIndex gives the lowest selected index, so
        ' that row's bet is the one shown.
        stx = lstTransactions.SelectedIndex
        DisplayBet() ' Display selected BET
        If chkDisplayResult.Checked = True Then
        End If
    End Sub

    ''' <summary>
    ''' Fills the detail labels from tx.trx(stx). Any exception, such as a date string that does not
    ''' parse or an stx outside the array, ends up as one error line, and DisplayFlag is then
    ''' skipped.
    ''' </summary>
    Private Sub DisplayBet()
        Dim dt As String = String.Empty
        Try
            With tx.trx(stx)
                ' Loads flg from the record first, so SetStatus and DisplayFlag work from this
                ' bet's stored flag.
                flg = .flg
                labTrk.Text = .trk.ToUpper
                labVen.Text = .ven
                labTid.Text = .tid
                ' Community ATR shows day-month-year dates. All others show year-month-day.
                If cmy = "ATR" Then
                    dt = Date.Parse(.dat).ToString("dd-MM-yyyy")
                Else
                    dt = Date.Parse(.dat).ToString("yyyy-MM-dd")
                End If
                labDat.Text = dt
                labSig.Text = .sig

                labRac.Text = .rac.ToString
                ' Rounds to two places for display only, so 3.14159 shows as 3.14.
                labDol.Text = Math.Round(.dol, 2).ToString
                labTps.Text = .tps
                ' A bet text of "A,WT,B" displays as "A / B".
                labTxt.Text = .txt.Replace(",WT,", " / ")
                labExr.Text = .exr.ToString
                labAmt.Text = .amt
                ' When cdt is not a valid date, labCdt is left as it was.
                If IsDate(.cdt) = True Then
                    If cmy = "ATR" Then
                        dt = Date.Parse(.cdt).ToString("dd-MM-yyyy")
                    Else
                        dt = Date.Parse(.cdt).ToString("yyyy-MM-dd")
                    End If
                    labCdt.Text = dt
                End If
                labSts.Text = .sts.ToUpper
                txtPay.Text = .pay.ToString
                txtRfd.Text = .rfd.ToString
            End With
            DisplayFlag()
        Catch ex As Exception
            displayErrorMessage("ERROR DISPLAY BET " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Any flg value other than 1, 2 or 3 leaves labFlg unchanged.
    ''' </summary>
    Private Sub DisplayFlag()
        Select Case flg
            Case 1
                labFlg.Text = "ACTIVE"
            Case 2
                labFlg.Text = "RESOLVED"
            Case 3
                labFlg.Text = "SETTLED"
        End Select
    End Sub

    Private Sub lstOrg_Click(sender As System.Object, e As System.EventArgs) Handles lstOrg.Click
        Try
            labError.Text = Nothing
            org = lstOrg.Text
            SelectOrganization()
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub

    Private Sub lstGrp_Click(sender As System.Object, e As System.EventArgs) Handles lstGrp.Click
        grp = lstGrp.Text
        SelectGroup()
    End Sub

    Private Sub lstVen_Click(sender As System.Object, e As System.EventArgs) Handles lstVen.Click
        'Get VenueID of selected index
        If lstVen.SelectedItems.Count > 0 Then
            ' The first column holds the venue name and the second holds its numeric id. CLng
            ' throws if that column is not numeric.
            ven = lstVen.SelectedItems(0).Text
            lid = CLng(lstVen.SelectedItems(0).SubItems(1).Text)
            SelectVenue()
        End If
    End Sub

    Private Sub lstTID_Click(sender As System.Object, e As System.EventArgs) Handles lstTid.Click
        If lstTid.SelectedItems.Count <= 0 Then Exit Sub
        tid = lstTid.SelectedItems(0).SubItems(0).Text
        ' Clears the bet index, so the status buttons do nothing until a transaction on the new
        ' track is chosen.
        stx = -1
        SelectTid()
    End Sub

    ''' <summary>
    ''' Each edit box's Tag holds its position 1 to 13 in the box array. The focused box is shown
    ''' black on white.
    ''' </summary>
    Private Sub b1_GotFocus(sender As Object, e As System.EventArgs) Handles b1.GotFocus, b2.GotFocus, b3.GotFocus, b4.GotFocus, b5.GotFocus, b6.GotFocus, b7.GotFocus, b8.GotFocus, b9.GotFocus, b10.GotFocus, b11.GotFocus, b12.GotFocus, b13.GotFocus
        Dim txb As Integer = CInt(CType(sender, Control).Tag)
        box(txb).BackColor = Color.White
        box(txb).ForeColor = Color.Black
    End Sub

    Private Sub b1_LostFocus(sender As Object, e As System.EventArgs) Handles b1.LostFocus, b2.LostFocus, b3.LostFocus, b4.LostFocus, b5.LostFocus, b6.LostFocus, b7.LostFocus, b8.LostFocus, b9.LostFocus, b10.LostFocus, b11.LostFocus, b12.LostFocus, b13.LostFocus
        Dim txb As Integer = CInt(CType(sender, Control).Tag)
        box(txb).BackColor = Color.DarkSlateGray
        box(txb).ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' When Enter is pressed, the box's text is tidied and focus moves to the next box, going from
    ''' 13 back to 1. Boxes 2 and 3 are passed through Capinit. Boxes 6, 7 and 13 turn an empty
    ''' entry into "0", so an empty box 6 becomes "0" and focus goes to box 7. The other boxes keep
    ''' their text as typed.
    ''' </summary>
    Private Sub b1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles b1.KeyPress, b2.KeyPress, b3.KeyPress, b4.KeyPress, b5.KeyPress, b6.KeyPress, b7.KeyPress, b8.KeyPress, b9.KeyPress, b10.KeyPress, b11.KeyPress, b12.KeyPress, b13.KeyPress
        Dim txb As Integer = CInt(CType(sender, Control).Tag)
        Select Case e.KeyChar
            Case ControlChars.Cr
                Dim v As String = box(txb).Text
                Select Case txb
                    Case 1
                    Case 2
                        v = Capinit(v)
                    Case 3
                        v = Capinit(v)
                    Case 4
                    Case 5
                    Case 6
                        If v = "" Then v = "0"
                    Case 7
                        If v = "" Then v = "0"
                    Case 8
                    Case 9
                    Case 10
                    Case 11
                    Case 12
                    Case 13
                        If v = "" Then v = "0"
                End Select
                box(txb).Text = v
                If txb < 13 Then
                    box(txb + 1).Focus()
                Else
                    box(1).Focus()
                End If
        End Select
    End Sub

    Private Sub b1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles b1.KeyDown, b2.KeyDown, b3.KeyDown, b4.KeyDown, b5.KeyDown, b6.KeyDown, b7.KeyDown, b8.KeyDown, b9.KeyDown, b10.KeyDown, b11.KeyDown, b12.KeyDown, b13.KeyDown
        Dim txb As Integer = CInt(CType(sender, Control).Tag)
        Select Case e.KeyCode
            ' Right and Down step forward and Left and Up step back. Both wrap
            ' between box 1 and box 13.
            Case Keys.Right, Keys.Down
                txb = txb + 1
                If txb > 13 Then
                    box(1).Focus()
                Else
                    box(txb).Focus()
                End If
            Case Keys.Left, Keys.Up
                txb = txb - 1
                If txb > 0 Then
                    box(txb).Focus()
                Else
                    box(13).Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Any edit to the thirteen boxes turns Save red and sets VenChanged, and the Save button then
    ''' calls UpdateVenue. DoEvents repaints the button right away.
    ''' </summary>
    Private Sub b1_TextChanged(sender As Object, e As System.EventArgs) Handles b1.TextChanged, b2.TextChanged, b3.TextChanged, b4.TextChanged, b5.TextChanged, b6.TextChanged, b7.TextChanged, b8.TextChanged, b9.TextChanged, b10.TextChanged, b11.TextChanged, b12.TextChanged, b13.TextChanged
        btnSave.BackColor = Color.Red
        VenChanged = True
        Application.DoEvents()
    End Sub

    Private Sub btnOuts_Click(sender As System.Object, e As System.EventArgs) Handles btnOuts.Click
        OutsPrint()
    End Sub

    Private Sub btnCmy_Click(sender As System.Object, e As System.EventArgs) Handles btnCmy.Click
        SelectCommunity()
    End Sub

    Private Sub btnSendMessage_Click(sender As System.Object, e As System.EventArgs) Handles btnSendMessage.Click
        SendMessage()
    End Sub

    Private Sub btnAddGroup_Click(sender As System.Object, e As System.EventArgs) Handles btnAddGroup.Click
        AddNewGroup()
    End Sub

    Private Sub btnAddVenue_Click_1(sender As System.Object, e As System.EventArgs) Handles btnAddVenue.Click
        AddNewVenue()
    End Sub

    Private Sub btnDeleteGroup_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteGroup.Click
        DeleteGroup()
    End Sub

    Private Sub btnDeleteVenue_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteVenue.Click
        DeleteVenue()
    End Sub

    Private Sub btnTransactions_Click(sender As System.Object, e As System.EventArgs) Handles btnTransactions.Click
        TransactionPrint()
    End Sub

    Private Sub btnVenueList_Click(sender As System.Object, e As System.EventArgs) Handles btnVenueList.Click
        VenueListPrint()
    End Sub

    Private Sub btnDateSummary_Click(sender As System.Object, e As System.EventArgs) Handles btnDateSummary.Click
        DateSummaryPrint()
    End Sub

    Private Sub btnCashReport_Click(sender As System.Object, e As System.EventArgs) Handles btnCashReport.Click
        CashReportPrint()
    End Sub

    Private Sub btnCashSummary_Click(sender As System.Object, e As System.EventArgs) Handles btnCashSummary.Click
        CashSummaryPrint()
    End Sub

    Private Sub btnDayReport_Click(sender As System.Object, e As System.EventArgs) Handles btnDayReport.Click
        DayReportPrint()
    End Sub

    Private Sub btnTracksReport_Click(sender As System.Object, e As System.EventArgs)
        TracksReportPrint()
    End Sub

    Private Sub btnTransactionsVenue_Click(sender As System.Object, e As System.EventArgs) Handles btnTransactionsVenue.Click
        VenueSummaryPrint()
    End Sub

    Private Sub btnRof_Click(sender As System.Object, e As System.EventArgs) Handles btnRof.Click
        Raceofficial()
    End Sub

    Private Sub btnResetCmy_Click(sender As System.Object, e As System.EventArgs) Handles btnResetCMY.Click
        ResetCmy()
    End Sub

    Private Sub btnResetProgram_Click(sender As System.Object, e As System.EventArgs) Handles btnResetProgram.Click
        ResetTid()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        UpdateVenue()
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnTransferFunds_Click(sender As System.Object, e As System.EventArgs) Handles btnTranferFunds.Click
        ' IBN ONLY
        If cmy <> "IBN" Then Exit Sub
        ' An existing handle means the transfer window is already up, so it is focused instead of
        ' opening a second one.
        If acT.IsHandleCreated = True Then
            acT.Focus()
        Else
            acT = New accountTransfers
            acT.ShowDialog(Me)
        End If
    End Sub

    Private Sub btnGetWagerDate_Click(sender As System.Object, e As System.EventArgs) Handles btnGetWagerDate.Click
        GetBets()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        txtSigx.Text = ""
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        txtTidx.Text = ""
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        txtRacx.Text = ""
    End Sub

    Private Sub btnResolved_Click(sender As System.Object, e As System.EventArgs) Handles btnResolved.Click
        SetStatus("RESOLVED")
    End Sub

    Private Sub btnActive_Click(sender As System.Object, e As System.EventArgs) Handles btnActive.Click
        SetStatus("ACTIVE")
    End Sub

    Private Sub btnWon_Click(sender As System.Object, e As System.EventArgs) Handles btnWon.Click
        SetStatus("WON")
    End Sub

    Private Sub btnRefund_Click(sender As System.Object, e As System.EventArgs) Handles btnRefund.Click
        SetStatus("REFUND")
    End Sub

    Private Sub btnLost_Click(sender As System.Object, e As System.EventArgs) Handles btnLost.Click
        SetStatus("LOST")
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        SetStatus("CANCEL")
    End Sub

    Private Sub btnSettled_Click(sender As System.Object, e As System.EventArgs) Handles btnSettled.Click
        SetStatus("SETTLED")
    End Sub

    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        UpdateTrx()
        lstTransactions.Focus()
    End Sub

    Private Sub btnResult_Click(sender As System.Object, e As System.EventArgs) Handles btnResult.Click
        ' Acts as a toggle: an open Results form is closed, otherwise a new one is opened for the
        ' selected track.
        If rfm.Created = True Then
            rfm.Close()
        Else
            If lstTid.SelectedItems.Count = 0 Then
                labError.Text = "SELECT TRACK"
            Else
                rfm = New Results
                rfm.rcs = CInt(tk.trk(0).rcs)
                rfm.rce = CInt(tk.trk(0).rce)
                ' The starting race is one before the current race when crc is between 2 and 98. A
                ' crc of "5" opens race 4, while "1" or "99" opens race 1. VB's And evaluates both
                ' comparisons.
                If Integer.Parse(tk.trk(0).crc) > 1 And Integer.Parse(tk.trk(0).crc) < 99 Then rfm.race = Integer.Parse(tk.trk(0).crc) - 1 Else rfm.race = 1
                rfm.edate = wsd.getAxsDate()
                rfm.track = lstTid.SelectedItems(0).Text
                rfm.Show()
            End If
        End If
    End Sub

    Private Sub lstTransactions_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstTransactions.SelectedIndexChanged
        SelectSerialNumber()
    End Sub

    ''' <summary>
    ''' Each click moves ReportMode through 0, 1, 2 and then back to 0.
    ''' </summary>
    Private Sub btnReport_Click(sender As System.Object, e As System.EventArgs) Handles btnReport.Click
        labError.Text = Nothing
        If ReportMode < 2 Then
            ReportMode += 1
        Else
            ReportMode = 0
        End If
        SetReportMode(ReportMode)
    End Sub

    Private Sub btnGetStatus_Click(sender As System.Object, e As System.EventArgs) Handles btnGetStatus.Click
    End Sub

    Private Sub txtPTPact_TextChanged(sender As System.Object, e As System.EventArgs)
        btnSave.BackColor = Color.Red
        VenChanged = True
        Application.DoEvents()
    End Sub

    Private Sub txtPTPpin_TextChanged(sender As System.Object, e As System.EventArgs)
        btnSave.BackColor = Color.Red
        VenChanged = True
        Application.DoEvents()
    End Sub

    Private Sub btnExchangeRates_Click(sender As System.Object, e As System.EventArgs) Handles btnExchangeRates.Click
        labError.Text = Nothing
        ' odx is -1 until an organization is chosen. Rates are per organization, so the rates form
        ' needs one.
        If odx = -1 Then
            displayErrorMessage("SELECT ORGANIZATION.    LOCAL ORGANIZATIONAL RATES REQUIRED.")
            Exit Sub
        End If
        ' An existing rates window is closed, otherwise a new one loads rates and opens modally.
        If exchRates.IsHandleCreated = True Then
            exchRates.Close()
        Else
            exchRates = New exchangeRatesForm
            exchRates.loadRates()
            exchRates.ShowDialog(Me)
        End If
    End Sub

    Private Sub btnTaxRates_Click(sender As System.Object, e As System.EventArgs) Handles btnTaxRates.Click
        labError.Text = Nothing
        ' Tax rates need both an organization (odx) and a group (gdx).
        If odx = -1 Or gdx = -1 Then
            displayErrorMessage("SELECT ORGANIZATION / GROUP    LOCAL ORGANIZATIONAL RATES REQUIRED")
            Exit Sub
        End If
        If taxRates.IsHandleCreated = True Then
            taxRates.Close()
        Else
            taxRates = New taxRatesForm
            taxRates.loadRates()
            taxRates.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, re-sends the account and PIN of every venue in cy to the service so each
    ''' one is mapped to its venue id.
    ''' </summary>
    Private Sub btnRebuildPinMap_Click(sender As System.Object, e As System.EventArgs) Handles btnRebuildPinMap.Click
        If qes.message(4, "REBUILD PINMAP", "RE-BUILD PINMAP||REBUILD ASSOCIATION OF TERMINAL ID AND IDMAP") = False Then Exit Sub
        Dim o As Integer = 0
        Dim g As Integer = 0
        Dim v As Integer = 0
        Dim ud As String = String.Empty
        With cy
            For o = 0 To .nog - 1
                For g = 0 To .org(o).ngp - 1
                    ' Each organization's default group, named by vgp, is skipped.
                    If .org(o).grp(g).grp <> .org(o).vgp Then ' if not default group
                        For v = 0 To .org(o).grp(g).nvn - 1
                            ' A venue is sent only if it has a positive id and a non-empty acc and
                            ' pin. In VB, comparing a string with Nothing also matches "", so
                            ' blank values are excluded too.
                            If .org(o).grp(g).ven(v).lid > 0 And .org(o).grp(g).ven(v).acc <> Nothing And .org(o).grp(g).ven(v).pin <> Nothing Then
                                ' The loop carries on to the remaining venues whatever each call
                                ' returns; the error line shows the last failure.
                                ud = wsd.AddPinMap(.org(o).grp(g).ven(v).lid, .org(o).grp(g).ven(v).acc, .org(o).grp(g).ven(v).pin)
                                If ud <> "success" Then displayErrorMessage("REBUILD PINMAP ERROR " & ud)
                            End If
                        Next
                    End If
                Next
            Next
        End With
    End Sub

    Private Sub btnEntries_Click(sender As System.Object, e As System.EventArgs) Handles btnEntries.Click
        Dim isOK As String
        If tid = "" Then
            displayErrorMessage("SELECT TRACK")
        Else
            ' With no bet date loaded, the entries report uses the start picker's date.
            If dat = "" Then dat = sDt
            pnt = New Reports
            isOK = pnt.displayEntries(dat)
            If isOK <> "success" Then
                displayErrorMessage(isOK)
            End If
        End If
    End Sub

    Private Sub btnBetView_Click(sender As System.Object, e As System.EventArgs) Handles btnBetView.Click
        BetViewPrint()
    End Sub

    Private Sub btnTaxes_Click(sender As System.Object, e As System.EventArgs) Handles btnTaxes.Click
        TaxPrint()
    End Sub

    Private Sub btnResetGrpPassword_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub dtpStart_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpStart.ValueChanged
        ' Both pickers store their dates as year-month-day strings in sDt and eDt for the report
        ' and query code.
        sDt = dtpStart.Value.ToString("yyyy-MM-dd")
    End Sub

    Private Sub dtpEnd_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpEnd.ValueChanged
        eDt = dtpEnd.Value.ToString("yyyy-MM-dd")
    End Sub

    Private Sub btnResetTerminals_Click(sender As System.Object, e As System.EventArgs) Handles btnResetTerminals.Click
        labError.Text = Nothing
        ' For a string, grp = Nothing is true both when it is unset and when it is "".
        If grp = Nothing Then
            PlaySimpleSound()
            labError.Text = "PLEASE SELECT A GROUP FIRST"
            Exit Sub
        End If
        rat = New ResetTerminals
        rat.ShowDialog(Me)
    End Sub

    Private Sub btnExportReport_Click(sender As System.Object, e As System.EventArgs) Handles btnExportReport.Click
        Try
            labError.Text = Nothing
            exp = New exportFile()
            exp.Show()
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, sends each selected serial to lstBetStatus. Community PYDG is excluded.
    ''' </summary>
    Private Sub btnFinalize_Click(sender As System.Object, e As System.EventArgs) Handles btnFinalize.Click
        Dim ud As String
        Dim tr As String
        If cmy = "PYDG" Then Exit Sub
        If lstTransactions.SelectedItems.Count = 0 Then
            displayErrorMessage("NO TRANACTIONS SELECTED")
        ElseIf qes.message(4, "FINALIZE TRANSACTIONS", "FINALIZE SELECTED TRANSACTIONS||ANY STS/FLG") = True Then
            Me.Cursor = Cursors.WaitCursor
            ' Each failure gets its own message naming the serial, and the loop goes on.
            ' "COMPLETE" is shown once the loop ends, whether or not some serials failed.
            For Each tr In lstTransactions.SelectedItems
                ud = wsd.lstBetStatus(tr)
                If ud <> "success" Then
                    qes.message(3, "SET BET STATUS ERROR", ud & "|SER= " & tr)
                End If
            Next
            qes.message(3, "FINALIZE TRANSACTIONS", "COMPLETE")
        End If
        ' Restores the cursor on every path, including when nothing was selected or the prompt was
        ' declined.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnKeepAlive_Click(sender As System.Object, e As System.EventArgs) Handles btnKeepAlive.Click
        ResetTermionalKeepAlive()
    End Sub

    Private Sub btnRefreshBalance_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshBalance.Click
        ResetTerminalBalance()
    End Sub

    Private Sub btnResetTrack_Click(sender As System.Object, e As System.EventArgs) Handles btnResetTrack.Click
        Dim i As ListViewItem
        labError.Text = Nothing
        If lstTid.SelectedItems.Count = 0 Then
            labError.Text = "SELECT TRACK"
            Exit Sub
        End If
        If qes.message(4, "RESET COMMUNITY", "RESET SELECTED TRACKS||CLEAR AND RE-POPULATE RACES, CURRENT RACE, STATUS, MTP") = False Then Exit Sub
        ' Each selected track is passed to ResetProgram by its displayed text.
        For Each i In lstTid.SelectedItems
            wsd.ResetProgram(i.Text)
        Next
    End Sub

    ''' <summary>
    ''' Asks about each selected serial in turn and cancels the confirmed ones through the bet
    ''' status service.
    ''' </summary>
    Private Sub btnCancelBet_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelBet.Click
        stx = lstTransactions.SelectedIndex
        Dim ser As String
        Dim trx As IBN.Trans
        Dim dat As String
        Dim nxt As Integer
        Dim lid As Long
        For Each ser In lstTransactions.SelectedItems
            DisplayBet()
            If qes.message(3, "CANCEL TICKET", "CANCEL " & ser) = True Then
                ' The serial's position in the list is used as its index in tx.trx, so the list
                ' and the array must stay in the same order.
                nxt = lstTransactions.Items.IndexOf(ser)
                lid = tx.trx(nxt).lid
                dat = tx.trx(nxt).dat
                trx = wsd.GetBetStatus(lid, dat, ser, True)
                If trx.exm = "success" Then
                    ' Only a "success" reply marks the bet "Cancel", and only in memory.
                    ' SelectSerialNumber then redisplays the current bet.
                    tx.trx(nxt).sts = "Cancel"
                Else
                    If qes.message(3, "CANCEL TICKET", trx.exm) = True Then
                    End If
                End If
                SelectSerialNumber()
            End If
        Next
    End Sub

    Private Sub btnEditAccount_Click(sender As System.Object, e As System.EventArgs) Handles btnEditAccount.Click
        Dim tmpAc As IBN.accountClass
        Dim ua As UTDaccount
        ' lid is 0 until a venue is clicked, because lstVen_Click is what sets it.
        If lid = 0 Then Exit Sub
        ' A failed lookup puts its message in the error line and plays a sound. A successful one
        ' opens the account editor with the returned record.
        tmpAc = wsd.AccountInfoROS(lid)
        If tmpAc.exm <> "success" Then
            labError.Text = tmpAc.exm
            PlaySimpleSound()
        Else
            ua = New UTDaccount
            ua.acc = tmpAc
            ua.Show()
        End If
    End Sub

    Private Sub btnGrpTotals_Click(sender As System.Object, e As System.EventArgs) Handles btnGrpTotals.Click

    End Sub

    Private Sub btnVenTotals_Click(sender As System.Object, e As System.EventArgs) Handles btnVenTotals.Click
        labError.Text = Nothing
        ' The venue totals report covers the range chosen in the calendar dialog and runs only
        ' when that dialog returns OK.
        If cal.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnt = New Reports
            pnt.displayVenTotalsPDF(cal.sDate, cal.eDate)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the waiting window: the first call shows it owned by this form and the next call
    ''' closes it. DoEvents lets it paint before the caller goes on.
    ''' </summary>
    Public Sub showWaiting()
        If wgm.IsHandleCreated = True Then
            wgm.Close()
        Else
            wgm = New waitngForm()
            wgm.Owner = Me
            wgm.Show()
        End If
        Application.DoEvents()
    End Sub

    Private Sub btnSetupTeller_Click(sender As System.Object, e As System.EventArgs) Handles btnSetupTeller.Click
        ' Teller setup needs a group. Before the login form opens, the balance polling is stopped,
        ' and this handler does not start it again.
        If gdx = -1 Then
            displayErrorMessage("SELECT AN GROUP FIRST.!")
            Exit Sub
        End If
        If mfm.IsHandleCreated = True Then
            mfm.Close()
        Else
            balanceTimer.Stop()
            mfm = New formTellerLogin()
            mfm.Owner = Me
            mfm.Show()
        End If
    End Sub

    Private Sub btnPasswords_Click(sender As System.Object, e As System.EventArgs) Handles btnPasswords.Click
        labError.Text = Nothing
        If String.IsNullOrEmpty(org) Then
            labError.Text = "SELECT ORGANIZATION"
            Exit Sub
        Else
            If epw.IsHandleCreated Then
                epw.Close()
            Else
                epw = New passwords
                epw.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the user has been idle for more than 60 seconds, shows the idle time. Once the idle
    ''' time passes idleSec minutes, it reloads the community and the organization. With idleSec at
    ''' 5, the reload happens after 300 seconds.
    ''' </summary>
    Private Sub InactivityTimer_Tick(sender As System.Object, e As System.EventArgs) Handles InactivityTimer.Tick
        Dim ts As Object = _inactiveTimeRetriever.GetInactiveTime()
        ' A Nothing result means no idle time was obtained, and the tick does nothing.
        If ts = Nothing Then Exit Sub
        If ts.TotalSeconds > 60 Then
            labInactive.Text = String.Format("Inactive {0}sec.", CInt(ts.TotalSeconds))
            ' The timer is stopped around the reload so that no further tick runs during GetCmy
            ' and SelectOrganization.
            If ts.totalseconds > idleSec * 60 Then ' user set inactive time
                InactivityTimer.Stop()
                GetCmy()
                SelectOrganization()
                InactivityTimer.Start()
            End If
        Else
            ' While the user is active, restarting the timer moves the next tick a full interval
            ' away and clears the idle label.
            InactivityTimer.Stop()
            InactivityTimer.Start()
            labInactive.Text = Nothing
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shows the balance of the selected organization's bank account. It needs an organization, and
    ''' after the first tick it runs once a minute.
    ''' </summary>
    Public Sub balanceTimer_Tick(sender As System.Object, e As System.EventArgs) Handles balanceTimer.Tick
        If odx = -1 Then Exit Sub
        ' For PYDG the timer is stopped, but this tick still fetches and shows the balance once.
        If cmy = "PYDG" Then balanceTimer.Stop()
        balanceTimer.Interval = 60000
        Dim bank As IBN.accountStatus
        bank = wsd.GetBalance(Long.Parse(cy.org(odx).bnk.ToString))
        ' The "N" format adds group separators and two decimals, so 1234.5 shows as 1,234.50 under
        ' an English culture.
        labBank.Text = bank.bal.ToString("N")
        Application.DoEvents()
    End Sub

    Private Sub btnPoolTotals_Click(sender As System.Object, e As System.EventArgs) Handles btnPoolTotals.Click
        ' Pool totals need a track. The form then toggles open or closed, and opens with the track
        ' and the race number from numRace.
        If tid = "" Then labError.Text = "SELECT TRACK" : Exit Sub
        If fod.IsHandleCreated Then
            fod.Close()
        Else
            fod = New formPoolTotals
            fod.xid = tid
            fod.xrc = CInt(numRace.Value)
            fod.Owner = Me
            fod.Show()
        End If
    End Sub
End Class
