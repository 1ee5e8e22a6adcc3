Partial Class TermComsMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnSendMessage As System.Windows.Forms.Button
    Friend WithEvents btnResetCMY As System.Windows.Forms.Button
    Friend WithEvents btnEntries As System.Windows.Forms.Button
    Friend WithEvents btnTranferFunds As System.Windows.Forms.Button
    Friend WithEvents btnEditAccount As System.Windows.Forms.Button
    Friend WithEvents btnExchangeRates As System.Windows.Forms.Button
    Friend WithEvents btnKeepAlive As System.Windows.Forms.Button
    Friend WithEvents btnExportReport As System.Windows.Forms.Button
    Friend WithEvents btnRefreshBalance As System.Windows.Forms.Button
    Friend WithEvents btnTaxRates As System.Windows.Forms.Button
    Friend WithEvents btnRebuildPinMap As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnResetTrack As System.Windows.Forms.Button
    Friend WithEvents btnComTotals As System.Windows.Forms.Button
    Friend WithEvents grpReports As System.Windows.Forms.GroupBox
    Friend WithEvents btnVenTotals As System.Windows.Forms.Button
    Friend WithEvents btnTransactions As System.Windows.Forms.Button
    Friend WithEvents btnVenueList As System.Windows.Forms.Button
    Friend WithEvents btnOuts As System.Windows.Forms.Button
    Friend WithEvents btnDateSummary As System.Windows.Forms.Button
    Friend WithEvents btnDayReport As System.Windows.Forms.Button
    Friend WithEvents btnCashReport As System.Windows.Forms.Button
    Friend WithEvents btnTransactionsVenue As System.Windows.Forms.Button
    Friend WithEvents btnGrpTotals As System.Windows.Forms.Button
    Friend WithEvents btnCashSummary As System.Windows.Forms.Button
    Friend WithEvents btnPrintVoucher As System.Windows.Forms.Button
    Friend WithEvents btnTaxes As System.Windows.Forms.Button
    Friend WithEvents btnBetView As System.Windows.Forms.Button
    Friend WithEvents btnOrgTotals As System.Windows.Forms.Button
    Friend WithEvents NetResize1 As Softgroup.NetResize.NetResize
    Friend WithEvents grpTickets As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancelBet As System.Windows.Forms.Button
    Friend WithEvents chkGTtote As System.Windows.Forms.CheckBox
    Friend WithEvents chkChrims As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayResult As System.Windows.Forms.CheckBox
    Friend WithEvents btnFinalize As System.Windows.Forms.Button
    Friend WithEvents labVen As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents LabRacx As System.Windows.Forms.Label
    Friend WithEvents btnGetStatus As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chkSettled As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkResolved As System.Windows.Forms.CheckBox
    Friend WithEvents labTid As System.Windows.Forms.Label
    Friend WithEvents labDat As System.Windows.Forms.Label
    Friend WithEvents labSig As System.Windows.Forms.Label
    Friend WithEvents chkActive As System.Windows.Forms.CheckBox
    Friend WithEvents labRac As System.Windows.Forms.Label
    Friend WithEvents labDol As System.Windows.Forms.Label
    Friend WithEvents labTps As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents labExr As System.Windows.Forms.Label
    Friend WithEvents labAmt As System.Windows.Forms.Label
    Friend WithEvents labCdt As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents labSts As System.Windows.Forms.Label
    Friend WithEvents txtPay As System.Windows.Forms.TextBox

    ''' <summary>Builds the main window: the community, venue, track and ticket groups, the date range, the reports and the tools.</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.InactivityTimer = New System.Windows.Forms.Timer(Me.components)
        Me.balanceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.balanceTimer.Interval = 1000
        Me.NetResize1 = New Softgroup.NetResize.NetResize()
        Me.SuspendLayout()
        '
        'grpCommunity
        '
        Me.grpCommunity = New System.Windows.Forms.GroupBox()
        Place(Me, Me.grpCommunity, 5, 5, 330, 600, "COMMUNITY")
        Me.btnCmy = New System.Windows.Forms.Button()
        Place(Me.grpCommunity, Me.btnCmy, 10, 20, 310, 30, "REFRESH COMMUNITY")
        Me.lstOrg = New System.Windows.Forms.ListBox()
        Place(Me.grpCommunity, Me.lstOrg, 10, 55, 150, 150)
        Me.lstGrp = New System.Windows.Forms.ListBox()
        Place(Me.grpCommunity, Me.lstGrp, 170, 55, 150, 150)
        Me.lstVen = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4.Text = "VENUE"
        Me.ColumnHeader4.Width = 200
        Me.lstVen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, New System.Windows.Forms.ColumnHeader() With {.Text = "LID", .Width = 90}})
        Me.lstVen.View = System.Windows.Forms.View.Details
        Me.lstVen.FullRowSelect = True
        Me.lstVen.MultiSelect = False
        Me.lstVen.HideSelection = False
        Place(Me.grpCommunity, Me.lstVen, 10, 210, 310, 300)
        Place(Me.grpCommunity, New System.Windows.Forms.Label(), 10, 520, 90, 20, "CURRENCY")
        Me.labCurrency = New System.Windows.Forms.Label()
        Place(Me.grpCommunity, Me.labCurrency, 100, 520, 220, 20)
        Place(Me.grpCommunity, New System.Windows.Forms.Label(), 10, 545, 90, 20, "BANK")
        Me.labBank = New System.Windows.Forms.Label()
        Place(Me.grpCommunity, Me.labBank, 100, 545, 220, 20)
        '
        'grpSelection
        '
        Me.grpSelection = New System.Windows.Forms.GroupBox()
        Place(Me, Me.grpSelection, 5, 610, 330, 266, "SELECTION")
        Me.lstInfo = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9.Width = 120
        Me.ColumnHeader10.Width = 170
        Me.lstInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.lstInfo.View = System.Windows.Forms.View.Details
        Me.lstInfo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Place(Me.grpSelection, Me.lstInfo, 10, 20, 310, 110)
        Place(Me.grpSelection, New System.Windows.Forms.Label(), 10, 135, 310, 20, "EVENT DATE")
        Me.labEventdate = New System.Windows.Forms.Label()
        Place(Me.grpSelection, Me.labEventdate, 10, 155, 310, 20)
        Me.labURL = New System.Windows.Forms.Label()
        Place(Me.grpSelection, Me.labURL, 10, 178, 310, 20)
        Me.labInactive = New System.Windows.Forms.Label()
        Place(Me.grpSelection, Me.labInactive, 10, 200, 310, 20)
        Me.labError = New System.Windows.Forms.Label()
        Place(Me.grpSelection, Me.labError, 10, 222, 310, 38)
        Me.labError.ForeColor = System.Drawing.Color.Red
        '
        'grpEdit
        '
        Me.grpEdit = New System.Windows.Forms.GroupBox()
        Place(Me, Me.grpEdit, 340, 5, 330, 475, "VENUE")
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 23, 100, 20, "LID")
        Me.b1 = New System.Windows.Forms.TextBox()
        Me.b1.Tag = 1
        Place(Me.grpEdit, Me.b1, 110, 20, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 49, 100, 20, "ORGANIZATION")
        Me.b2 = New System.Windows.Forms.TextBox()
        Me.b2.Tag = 2
        Place(Me.grpEdit, Me.b2, 110, 46, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 75, 100, 20, "GROUP")
        Me.b3 = New System.Windows.Forms.TextBox()
        Me.b3.Tag = 3
        Place(Me.grpEdit, Me.b3, 110, 72, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 101, 100, 20, "VENUE")
        Me.b4 = New System.Windows.Forms.TextBox()
        Me.b4.Tag = 4
        Place(Me.grpEdit, Me.b4, 110, 98, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 127, 100, 20, "TYPE")
        Me.b5 = New System.Windows.Forms.TextBox()
        Me.b5.Tag = 5
        Place(Me.grpEdit, Me.b5, 110, 124, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 153, 100, 20, "BALANCE")
        Me.b6 = New System.Windows.Forms.TextBox()
        Me.b6.Tag = 6
        Place(Me.grpEdit, Me.b6, 110, 150, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 179, 100, 20, "CID")
        Me.b7 = New System.Windows.Forms.TextBox()
        Me.b7.Tag = 7
        Place(Me.grpEdit, Me.b7, 110, 176, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 205, 100, 20, "ACCOUNT")
        Me.b8 = New System.Windows.Forms.TextBox()
        Me.b8.Tag = 8
        Place(Me.grpEdit, Me.b8, 110, 202, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 231, 100, 20, "PIN")
        Me.b9 = New System.Windows.Forms.TextBox()
        Me.b9.Tag = 9
        Place(Me.grpEdit, Me.b9, 110, 228, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 257, 100, 20, "JOB")
        Me.b10 = New System.Windows.Forms.TextBox()
        Me.b10.Tag = 10
        Place(Me.grpEdit, Me.b10, 110, 254, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 283, 100, 20, "TX1")
        Me.b11 = New System.Windows.Forms.TextBox()
        Me.b11.Tag = 11
        Place(Me.grpEdit, Me.b11, 110, 280, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 309, 100, 20, "TX2")
        Me.b12 = New System.Windows.Forms.TextBox()
        Me.b12.Tag = 12
        Place(Me.grpEdit, Me.b12, 110, 306, 210, 20)
        Place(Me.grpEdit, New System.Windows.Forms.Label(), 10, 335, 100, 20, "FLAG")
        Me.b13 = New System.Windows.Forms.TextBox()
        Me.b13.Tag = 13
        Place(Me.grpEdit, Me.b13, 110, 332, 210, 20)
        Me.btnSave = New System.Windows.Forms.Button()
        Place(Me.grpEdit, Me.btnSave, 10, 365, 150, 30, "SAVE")
        Me.btnAddGroup = New System.Windows.Forms.Button()
        Place(Me.grpEdit, Me.btnAddGroup, 170, 365, 150, 30, "ADD GROUP")
        Me.btnDeleteGroup = New System.Windows.Forms.Button()
        Place(Me.grpEdit, Me.btnDeleteGroup, 10, 400, 150, 30, "DELETE GROUP")
        Me.btnAddVenue = New System.Windows.Forms.Button()
        Place(Me.grpEdit, Me.btnAddVenue, 170, 400, 150, 30, "ADD VENUE")
        Me.btnDeleteVenue = New System.Windows.Forms.Button()
        Place(Me.grpEdit, Me.btnDeleteVenue, 10, 435, 150, 30, "DELETE VENUE")
        Me.btnEditAccount = New System.Windows.Forms.Button()
        Place(Me.grpEdit, Me.btnEditAccount, 170, 435, 150, 30, "EDIT ACCOUNT")
        '
        'grpTracks
        '
        Me.grpTracks = New System.Windows.Forms.GroupBox()
        Place(Me, Me.grpTracks, 340, 485, 330, 375, "AVAILABLE TRACKS")
        Me.lstTid = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5.Text = "TID"
        Me.ColumnHeader5.Width = 80
        Me.ColumnHeader8.Text = "TRACK"
        Me.ColumnHeader8.Width = 210
        Me.lstTid.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader8})
        Me.lstTid.View = System.Windows.Forms.View.Details
        Me.lstTid.FullRowSelect = True
        Me.lstTid.HideSelection = False
        Place(Me.grpTracks, Me.lstTid, 10, 20, 310, 150)
        Place(Me.grpTracks, New System.Windows.Forms.Label(), 10, 178, 80, 20, "TRACK ID")
        Me.txtTid = New System.Windows.Forms.TextBox()
        Place(Me.grpTracks, Me.txtTid, 90, 175, 80, 20)
        Place(Me.grpTracks, New System.Windows.Forms.Label(), 180, 178, 60, 20, "RACE")
        Me.txtRace = New System.Windows.Forms.TextBox()
        Place(Me.grpTracks, Me.txtRace, 240, 175, 80, 20)
        Place(Me.grpTracks, New System.Windows.Forms.Label(), 10, 205, 80, 20, "RACES")
        Me.labNrs = New System.Windows.Forms.Label()
        Place(Me.grpTracks, Me.labNrs, 90, 205, 80, 20)
        Me.numRace = New System.Windows.Forms.NumericUpDown()
        Place(Me.grpTracks, Me.numRace, 240, 203, 80, 20)
        Me.numRace.Minimum = 1
        Me.btnResetProgram = New System.Windows.Forms.Button()
        Place(Me.grpTracks, Me.btnResetProgram, 10, 235, 150, 30, "RESET TRACK ID")
        Me.btnResetTrack = New System.Windows.Forms.Button()
        Place(Me.grpTracks, Me.btnResetTrack, 170, 235, 150, 30, "RESET SELECTED")
        Me.btnRof = New System.Windows.Forms.Button()
        Place(Me.grpTracks, Me.btnRof, 10, 270, 150, 30, "RACE OFFICIAL")
        Me.btnResult = New System.Windows.Forms.Button()
        Place(Me.grpTracks, Me.btnResult, 170, 270, 150, 30, "RESULTS")
        Me.btnPoolTotals = New System.Windows.Forms.Button()
        Place(Me.grpTracks, Me.btnPoolTotals, 10, 305, 150, 30, "POOL TOTALS")
        Me.btnEntries = New System.Windows.Forms.Button()
        Place(Me.grpTracks, Me.btnEntries, 170, 305, 150, 30, "ENTRIES")
        '
        'grpTickets
        '
        Me.grpTickets = New System.Windows.Forms.GroupBox()
        Place(Me, Me.grpTickets, 675, 5, 600, 855, "TICKETS")
        Place(Me.grpTickets, New System.Windows.Forms.Label(), 10, 23, 75, 20, "TRACK")
        Me.txtTidx = New System.Windows.Forms.TextBox()
        Place(Me.grpTickets, Me.txtTidx, 85, 20, 80, 20)
        Me.Button2 = New System.Windows.Forms.Button()
        Place(Me.grpTickets, Me.Button2, 168, 19, 25, 22, "X")
        Place(Me.grpTickets, New System.Windows.Forms.Label(), 205, 23, 75, 20, "SIGNATURE")
        Me.txtSigx = New System.Windows.Forms.TextBox()
        Place(Me.grpTickets, Me.txtSigx, 280, 20, 80, 20)
        Me.Button1 = New System.Windows.Forms.Button()
        Place(Me.grpTickets, Me.Button1, 363, 19, 25, 22, "X")
        Place(Me.grpTickets, New System.Windows.Forms.Label(), 400, 23, 75, 20, "RACE")
        Me.txtRacx = New System.Windows.Forms.TextBox()
        Place(Me.grpTickets, Me.txtRacx, 475, 20, 80, 20)
        Me.Button3 = New System.Windows.Forms.Button()
        Place(Me.grpTickets, Me.Button3, 558, 19, 25, 22, "X")
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Place(Me.grpTickets, Me.chkActive, 10, 50, 95, 22, "ACTIVE")
        Me.chkResolved = New System.Windows.Forms.CheckBox()
        Place(Me.grpTickets, Me.chkResolved, 110, 50, 95, 22, "RESOLVED")
        Me.chkSettled = New System.Windows.Forms.CheckBox()
        Place(Me.grpTickets, Me.chkSettled, 210, 50, 95, 22, "SETTLED")
        Me.chkDisplayResult = New System.Windows.Forms.CheckBox()
        Place(Me.grpTickets, Me.chkDisplayResult, 310, 50, 95, 22, "RESULT")
        Me.btnGetWagerDate = New System.Windows.Forms.Button()
        Place(Me.grpTickets, Me.btnGetWagerDate, 420, 47, 170, 28, "GET BETS")
        Me.labT = New System.Windows.Forms.Label()
        Place(Me.grpTickets, Me.labT, 10, 80, 580, 20)
        Me.labCount = New System.Windows.Forms.Label()
        Place(Me.grpTickets, Me.labCount, 10, 100, 580, 20)
        Me.lstTransactions = New System.Windows.Forms.ListBox()
        Place(Me.grpTickets, Me.lstTransactions, 10, 125, 200, 720)
        Me.lstTransactions.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Place(Me.grpTickets, Me.GroupBox1, 220, 125, 370, 720, "BET")
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 22, 100, 20, "TRACK")
        Me.labTrk = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labTrk, 110, 22, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 48, 100, 20, "VENUE")
        Me.labVen = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labVen, 110, 48, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 74, 100, 20, "TRACK ID")
        Me.labTid = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labTid, 110, 74, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 100, 100, 20, "DATE")
        Me.labDat = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labDat, 110, 100, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 126, 100, 20, "SIGNATURE")
        Me.labSig = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labSig, 110, 126, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 152, 100, 20, "RACE")
        Me.labRac = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labRac, 110, 152, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 178, 100, 20, "DOLLARS")
        Me.labDol = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labDol, 110, 178, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 204, 100, 20, "BET TYPE")
        Me.labTps = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labTps, 110, 204, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 230, 100, 20, "SELECTIONS")
        Me.labTxt = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labTxt, 110, 230, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 256, 100, 20, "RATE")
        Me.labExr = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labExr, 110, 256, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 282, 100, 20, "AMOUNT")
        Me.labAmt = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labAmt, 110, 282, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 308, 100, 20, "CHANGED")
        Me.labCdt = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labCdt, 110, 308, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 334, 100, 20, "STATUS")
        Me.labSts = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labSts, 110, 334, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 360, 100, 20, "FLAG")
        Me.labFlg = New System.Windows.Forms.Label()
        Place(Me.GroupBox1, Me.labFlg, 110, 360, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 386, 100, 20, "PAY")
        Me.txtPay = New System.Windows.Forms.TextBox()
        Place(Me.GroupBox1, Me.txtPay, 110, 386, 250, 20)
        Place(Me.GroupBox1, New System.Windows.Forms.Label(), 10, 412, 100, 20, "REFUND")
        Me.txtRfd = New System.Windows.Forms.TextBox()
        Place(Me.GroupBox1, Me.txtRfd, 110, 412, 250, 20)
        Me.btnActive = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnActive, 10, 450, 110, 30, "ACTIVE")
        Me.btnResolved = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnResolved, 130, 450, 110, 30, "RESOLVED")
        Me.btnSettled = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnSettled, 250, 450, 110, 30, "SETTLED")
        Me.btnLost = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnLost, 10, 485, 110, 30, "LOST")
        Me.btnWon = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnWon, 130, 485, 110, 30, "WON")
        Me.btnRefund = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnRefund, 250, 485, 110, 30, "REFUND")
        Me.btnCancel = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnCancel, 10, 520, 110, 30, "CANCEL")
        Me.btnUpdate = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnUpdate, 10, 570, 165, 30, "UPDATE")
        Me.btnFinalize = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnFinalize, 185, 570, 165, 30, "FINALIZE SELECTED")
        Me.btnCancelBet = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnCancelBet, 10, 605, 165, 30, "CANCEL SELECTED")
        Me.btnGetStatus = New System.Windows.Forms.Button()
        Place(Me.GroupBox1, Me.btnGetStatus, 185, 605, 165, 30, "GET STATUS")
        '
        'grpDateRange
        '
        Me.grpDateRange = New System.Windows.Forms.GroupBox()
        Place(Me, Me.grpDateRange, 1280, 5, 310, 80, "DATE RANGE")
        Place(Me.grpDateRange, New System.Windows.Forms.Label(), 10, 23, 60, 20, "START")
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Place(Me.grpDateRange, Me.dtpStart, 80, 20, 220, 20)
        Place(Me.grpDateRange, New System.Windows.Forms.Label(), 10, 51, 60, 20, "END")
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Place(Me.grpDateRange, Me.dtpEnd, 80, 48, 220, 20)
        '
        'grpReports
        '
        Me.grpReports = New System.Windows.Forms.GroupBox()
        Place(Me, Me.grpReports, 1280, 90, 310, 300, "REPORTS")
        Me.btnTransactions = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnTransactions, 10, 20, 140, 32, "TRANSACTIONS")
        Me.btnOuts = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnOuts, 160, 20, 140, 32, "OUTS")
        Me.btnVenueList = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnVenueList, 10, 58, 140, 32, "VENUE LIST")
        Me.btnDateSummary = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnDateSummary, 160, 58, 140, 32, "DATE SUMMARY")
        Me.btnBetView = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnBetView, 10, 96, 140, 32, "BET VIEW")
        Me.btnTaxes = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnTaxes, 160, 96, 140, 32, "TAXES")
        Me.btnCashReport = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnCashReport, 10, 134, 140, 32, "CASH REPORT")
        Me.btnCashSummary = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnCashSummary, 160, 134, 140, 32, "CASH SUMMARY")
        Me.btnDayReport = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnDayReport, 10, 172, 140, 32, "DAY REPORT")
        Me.btnTransactionsVenue = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnTransactionsVenue, 160, 172, 140, 32, "BY VENUE")
        Me.btnVenTotals = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnVenTotals, 10, 210, 140, 32, "VENUE TOTALS")
        Me.btnComTotals = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnComTotals, 160, 210, 140, 32, "COMMUNITY TOTALS")
        Me.btnOrgTotals = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnOrgTotals, 10, 248, 140, 32, "ORGANIZATION TOTALS")
        Me.btnGrpTotals = New System.Windows.Forms.Button()
        Place(Me.grpReports, Me.btnGrpTotals, 160, 248, 140, 32, "GROUP TOTALS")
        '
        'grpTools
        '
        Me.grpTools = New System.Windows.Forms.GroupBox()
        Place(Me, Me.grpTools, 1280, 395, 310, 465, "TOOLS")
        Me.btnReport = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnReport, 10, 20, 140, 32, "REPORT SOURCE")
        Me.btnSendMessage = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnSendMessage, 160, 20, 140, 32, "SEND MESSAGE")
        Me.btnTranferFunds = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnTranferFunds, 10, 58, 140, 32, "TRANSFER FUNDS")
        Me.btnExchangeRates = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnExchangeRates, 160, 58, 140, 32, "EXCHANGE RATES")
        Me.btnTaxRates = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnTaxRates, 10, 96, 140, 32, "TAX RATES")
        Me.btnResetTerminals = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnResetTerminals, 160, 96, 140, 32, "RESET TERMINALS")
        Me.btnSetupTeller = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnSetupTeller, 10, 134, 140, 32, "SETUP TELLER")
        Me.btnPasswords = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnPasswords, 160, 134, 140, 32, "PASSWORDS")
        Me.btnExportReport = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnExportReport, 10, 172, 140, 32, "EXPORT")
        Me.btnKeepAlive = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnKeepAlive, 160, 172, 140, 32, "RESET KEEPALIVE")
        Me.btnRefreshBalance = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnRefreshBalance, 10, 210, 140, 32, "REFRESH BALANCES")
        Me.btnResetCMY = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnResetCMY, 160, 210, 140, 32, "RESET COMMUNITY")
        Me.btnRebuildPinMap = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnRebuildPinMap, 10, 248, 140, 32, "REBUILD PINMAP")
        Me.btnClose = New System.Windows.Forms.Button()
        Place(Me.grpTools, Me.btnClose, 160, 248, 140, 32, "CLOSE")
        '
        'TermComsMain
        '
        Me.ClientSize = New System.Drawing.Size(1595, 881)
        Me.Name = "TermComsMain"
        Me.Text = "TermComsDORLERIA"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>Sets a control's bounds and caption and adds it to its container.</summary>
    Private Sub Place(parent As System.Windows.Forms.Control, ctl As System.Windows.Forms.Control, x As Integer, y As Integer, w As Integer, h As Integer, Optional text As String = Nothing)
        ctl.SetBounds(x, y, w, h)
        If text IsNot Nothing Then ctl.Text = text
        parent.Controls.Add(ctl)
    End Sub
End Class
