Imports System.Data.OleDb
Imports TermComsDORLERIA.IBN
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports System.Deployment.Application
Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class TermComsMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares the main form before anyone is signed in. It fills the screen's working area,
    ''' resets the selection strings, makes sure the PDF folder exists and creates the dialog forms
    ''' once so later handlers can reuse them. It ends by calling GetCmy, which runs the login
    ''' prompt and may close the form.
    ''' </summary>
    Private Sub TermComsMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        _inactiveTimeRetriever = New cIdleTime

        Softgroup.NetResize.License.LicenseName = "YOUR-NETRESIZE-LICENSE-NAME"
        Softgroup.NetResize.License.LicenseUser = "YOUR-NETRESIZE-LICENSE-USER"
        Softgroup.NetResize.License.LicenseKey = "YOUR-NETRESIZE-LICENSE-KEY"
        NetResize1.MinimumSize = New Size(20, 20)

        Me.Location = New Point(My.Computer.Screen.WorkingArea.Left, My.Computer.Screen.WorkingArea.Top)
        ' The form is 30 pixels shorter than the working area. For example, a working area 1040
        ' high gives a form 1010 high.
        Me.Size = New Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height - 30)

        InLocale = True

        ' An empty string means nothing is chosen at that level. SelectOrganization and
        ' SelectVenue test for "" before they index into cy.
        org = ""
        grp = ""
        ven = ""

        ' The Images subfolder is created only together with pdfPath. If pdfPath already exists
        ' without it, nothing here creates it.
        If Not System.IO.Directory.Exists(pdfPath) Then
            System.IO.Directory.CreateDirectory(pdfPath)
            System.IO.Directory.CreateDirectory(pdfPath + "\Images")
        End If

        btnComTotals.Text = Nothing
        btnOrgTotals.Text = Nothing
        btnGrpTotals.Text = Nothing

        dat = wsd.getAxsDate


        ' qes must exist before the GetCmy call at the end, because GetCmy shows its login prompt
        ' through it.
        qes = New Question
        msg = New SndMsg

        wgm = New waitngForm
        mfm = New formTellerLogin
        fod = New formPoolTotals
        epw = New passwords
        rat = New ResetTerminals
        exp = New exportFile

        rfm = New Results
        taxRates = New taxRatesForm
        exchRates = New exchangeRatesForm

        ' GetCmy keeps prompting until a login is accepted, and it closes the form if the prompt
        ' is cancelled.
        GetCmy()

    End Sub

    ''' <summary>
    ''' The saved settings include reportMode, which SetReportMode writes on every mode change.
    ''' </summary>
    Private Sub TermComsMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' save settings for next time
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Rebuilds lstTid with one row per track returned for "0": the track id, then the track name.
    ''' The group caption shows today's date as dd-MM-yyyy for ATR and as yyyy-MM-dd otherwise.
    ''' </summary>
    Private Sub getTracks()
        Dim i As Integer = 0
        Dim itmx As ListViewItem
        lstTid.Items.Clear()

        tk = wsd.GetTracks("0")

        Try
            ' nts is the number of tracks to read from trk. For example, nts 3 reads indexes 0 to
            ' 2 and adds three rows.
            For i = 0 To tk.nts - 1
                itmx = New ListViewItem
                itmx.Text = tk.trk(i).tid
                itmx.SubItems.Add(tk.trk(i).trk)
                lstTid.Items.Add(itmx)
            Next
            If tk Is Nothing Then
                grpTracks.Text = "AVAILABLE TRACKS    NONE"
            ElseIf cmy = "ATR" Then
                grpTracks.Text = "AVAILABLE TRACKS    " & DateTime.Now.ToString("dd-MM-yyyy")
            Else
                grpTracks.Text = "AVAILABLE TRACKS    " & DateTime.Now.ToString("yyyy-MM-dd")
            End If
        Catch ex As Exception
            ' The exception text is dropped, and a fixed message is shown instead.
            displayErrorMessage("ERROR:- GETTING TRACKS LIST.!")
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing while no venue is selected. After a confirmed delete that returns "success", it
    ''' reloads the whole community so cy no longer holds the venue, clears vdx and redraws lstVen.
    ''' Any other result string is shown as-is in a dialog.
    ''' </summary>
    Private Sub DeleteVenue()
        Dim result As String
        Try
            labError.Text = Nothing
            If vdx < 0 Then
                Exit Sub
            End If

            If qes.message(4, "VENUE", "DELETE VENUE " & ven) Then
                ' The service deletes by lid, the id of the selected venue; ven is used only in
                ' the confirmation text.
                result = wsd.DeleteVenue(lid)
                If result = "success" Then
                    ' Reloads by CmyName rather than cmy, because for the shared-service logins
                    ' cmy is replaced by "POST" while CmyName keeps the real community.
                    cy = wsd.GetCommunity(CmyName)
                    vdx = -1
                    DisplayVen()
                Else
                    qes.message(3, "DELETE VENUE ERROR", result)
                End If
            End If
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the venues of cy.org(odx).grp(gdx), with the name in the first column and the lid as
    ''' text in the second. updateListVenues matches rows on that second column. If odx or gdx is
    ''' out of range, the exception goes to labError.
    ''' </summary>
    Sub DisplayVen()
        Dim itm As ListViewItem
        Dim vx As Integer
        Try
            labError.Text = Nothing
            lstVen.Items.Clear()
            If cy.org(odx).grp(gdx).nvn > 0 Then

                For vx = 0 To cy.org(odx).grp(gdx).nvn - 1

                    itm = New ListViewItem
                    itm.Text = cy.org(odx).grp(gdx).ven(vx).ven
                    itm.SubItems.Add(cy.org(odx).grp(gdx).ven(vx).lid.ToString)
                    lstVen.Items.Add(itm)

                Next

            End If
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Most handlers clear labError when they start, so a message shown here stays only until the
    ''' next action.
    ''' </summary>
    Sub displayErrorMessage(ByVal errText As String)
        PlaySimpleSound()
        labError.Text = errText
    End Sub

    ''' <summary>
    ''' Repeats the login prompt until the user's organization is found in the community loaded from
    ''' the service. The service URL is built from the entered community name, then the user and
    ''' password are checked, and users above level 1 are refused. Once accepted, the method starts
    ''' the timers, sets the title, restores the report mode and loads the organization and track
    ''' lists.
    ''' </summary>
    Private Sub GetCmy()

        Dim aStr As String = ""
        Dim usr As String = ""
        Dim pss As String = ""
        Dim ckval As Boolean = False

        gdx = -1
        vdx = -1
        stx = -1

        Try

            Do
                If qes.message(0, "TermComsDORLERIA, LOGIN", "ENTER   COMMUNITY NAME") = False Then
                    Me.Close()
                    Exit Sub
                End If
                ' Read from the prompt after it returns True. The community and user are
                ' upper-cased, but the password is kept exactly as typed.
                cmy = qes.commOut.ToUpper
                usr = qes.userOut.ToUpper
                pss = qes.passOut

                ' The escaped community name forms both the host prefix and the service file name.
                wsd.Url = "http://" + Uri.EscapeDataString(cmy) + ".wagerhost.example/ws" + Uri.EscapeDataString(cmy) + ".asmx"

                Dim ui As UserInfo = wsd.GetUserStatus(usr, pss)
                manager = ui.nam
                managerLevel = ui.lev
                ' Bad credentials are checked before the level. Either failure shows a message and
                ' leads back to the prompt.
                If ui.exm <> "success" Then
                    qes.message(3, "TermComsDORLERIA LOGIN", "USER NOT FOUND / PASSWORD INCORRECT")
                ElseIf ui.lev > 1 Then
                    qes.message(3, "TermComsDORLERIA LOGIN", "UNATHORIZED USER||LEVEL " & ui.lev.ToString & "|CONTACT HIGHER AUTHORITY")
                Else
                    ' For IBN and SOL, one particular password switches to the shared POST
                    ' service. The community is fetched under its own name, org takes its first
                    ' organization, cmy becomes "POST" and CmyName keeps the real name.
                    If cmy = "IBN" And pss = "POKER" Then
                        wsd.Url = "http://post.wagerhost.example/wsPOST.asmx"
                        cy = wsd.GetCommunity("IBN")
                        org = cy.org(0).org
                        cmy = "POST"
                        CmyName = "IBN"
                    ElseIf cmy = "IBN" Then
                        ' The host uses the lower-case name, and the file name uses the upper-case
                        ' one.
                        wsd.Url = "http://" + cmy.ToLower + ".wagerhost.example/ws" + cmy + ".asmx"
                        cy = wsd.GetCommunity(cmy)
                        CmyName = cmy
                    ElseIf cmy = "SOL" And pss = "POKER" Then
                        wsd.Url = "http://post.wagerhost.example/wsPOST.asmx"
                        cy = wsd.GetCommunity("SOL")
                        org = cy.org(0).org
                        cmy = "POST"
                        CmyName = "SOL"
                    ElseIf cmy = "SOL" Then
                        wsd.Url = "http://" + cmy.ToLower + ".wagerhost.example/ws" + cmy + ".asmx"
                        cy = wsd.GetCommunity(cmy)
                        CmyName = cmy
                    Else
                        ' For any other name, cy is not reloaded. The exm test below therefore
                        ' reads whatever cy already held, and if cy was never loaded it throws
                        ' into the Catch.
                        displayErrorMessage("COMMUNITY NOT FOUND!  " & cmy)
                    End If
                    labURL.Text = wsd.Url

                    If cy.exm = "success" Then

                        Dim ocx As Integer
                        ' Searches the organizations by name, ignoring case. The first match sets
                        ' odx and ckval, and ckval ends the loop.
                        For ocx = 0 To cy.nog - 1
                            If cy.org(ocx).org.ToUpper = ui.org.ToUpper Then
                                odx = ocx
                                ckval = True
                                Exit For
                            End If
                        Next
                    End If

                    ' Leaves the loop when either index is zero or more. ckval then decides
                    ' whether the signed-in setup below runs.
                    If odx > -1 Or gdx > -1 Then Exit Do

                End If

            Loop While ckval = False

            If ckval Then
                If cmy.ToLower <> "ibn" Then btnTranferFunds.Text = Nothing

                cal = New Calendar()
                ' The idle limit starts from the first group of the first organization, and
                ' SelectGroup replaces it with the chosen group's value. The inactivity timer
                ' ticks every 1000 ms.
                idleSec = cy.org(0).grp(0).idl
                Me.InactivityTimer.Interval = 1000
                Me.InactivityTimer.Start()
                balanceTimer.Start()

                Dim version As String = String.Empty
                ' A network-deployed install shows its four-part deployment version. Any other
                ' install shows a fixed development label.
                If (ApplicationDeployment.IsNetworkDeployed) Then
                    With ApplicationDeployment.CurrentDeployment
                        version = String.Format("{0}.{1}.{2}.{3}", .CurrentVersion.Major, .CurrentVersion.Minor, .CurrentVersion.Build, .CurrentVersion.Revision)
                    End With
                Else
                    version = " DEVELOMPMENT"
                End If
                hub = "United Tote"

                Me.Text = "TermComsDORLERIA WASP Version " & version & _
                          "     HUB:- " & hub & _
                          "     Community:- " & cmy & _
                          "     Management:- " & CmyName

                ' Restores the mode saved last session. SetReportMode updates the button and
                ' writes the mode back to the settings.
                ReportMode = My.Settings.reportMode
                SetReportMode(ReportMode)

                SignedIn = True

                ' All selection state is cleared after login, including the odx found above, so
                ' the user starts by picking an organization from lstOrg.
                exx = 1.0
                org = ""
                grp = ""
                odx = -1
                gdx = -1
                vdx = -1

                txtTid.Text = ""
                txtRace.Text = ""

                lid = 0
                sid = "0"
                DisplaySelected()
                DisplayOrg()

                getTracks()
                resetStartEndDate()
                ' The event date comes from the first track's dat. ATR shows day, weekday, month
                ' number, month name and then year; other communities start with the year and end
                ' with the weekday.
                If tk.trk Is Nothing Then
                    displayErrorMessage("NO TRACKS RECEIVED   " & cmy)
                Else
                    Dim dtx As Date = DateTime.Parse(tk.trk(0).dat)
                    aStr = dtx.ToString("yyyy-MM-MMMM-dd-dddd")
                    If cmy = "ATR" Then
                        dtx = DateTime.Parse(tk.trk(0).dat)
                        aStr = dtx.ToString("dd-dddd-MM-MMMM-yyyy")
                    End If
                End If

                labEventdate.Text = aStr

            End If
        Catch ex As Exception
            ' Any exception shows a failure dialog and calls GetCmy again. Each failure therefore
            ' nests one more call until a login succeeds or is cancelled.
            aStr = "COMMUNITY LOGIN FAILED.!||TRY AGAIN.?"
            qes.message(3, "TermComsDORLERIA LOGIN", aStr)
            GetCmy()
        End Try

    End Sub

    ''' <summary>
    ''' The pickers display dd-MM-yyyy for ATR and yyyy-MM-dd otherwise. sDt and eDt are always
    ''' stored as yyyy-MM-dd, whatever the display format.
    ''' </summary>
    Sub resetStartEndDate()

        dtpStart.Format = DateTimePickerFormat.Custom
        dtpEnd.Format = DateTimePickerFormat.Custom
        If cmy = "ATR" Then
            dtpStart.CustomFormat = "dd-MM-yyyy"
            dtpEnd.CustomFormat = "dd-MM-yyyy"
        Else
            dtpStart.CustomFormat = "yyyy-MM-dd"
            dtpEnd.CustomFormat = "yyyy-MM-dd"
        End If
        sDt = dtpStart.Value.ToString("yyyy-MM-dd")
        eDt = dtpEnd.Value.ToString("yyyy-MM-dd")

    End Sub

    ''' <summary>
    ''' Runs q as a non-query against the database named "cmy" followed by c; for example, c "IBN"
    ''' selects database cmyIBN. Failures to open or run come back as "ex:-" plus the message
    ''' instead of being thrown. The Finally closes and disposes the connection on both paths.
    ''' </summary>
    Function SqlCmy(q As String, c As String) As String

        Dim VconnSql As New MySqlConnection
        Dim VcmdSql As New MySqlCommand

        Try

            VconnSql.ConnectionString = "Server=" & "10.127.37.13" & ";Port=3306;User=root;Password=YOUR_DB_PASSWORD;Database=cmy" & c
            VconnSql.Open()

            VcmdSql.Connection = VconnSql
            VcmdSql.CommandType = CommandType.Text
            VcmdSql.CommandText = q

            VcmdSql.ExecuteNonQuery()

            Return "success"

        Catch ex As Exception
            Return ("ex:-" & ex.Message)
        Finally
            VcmdSql.Dispose()
            VconnSql.Close()
            VconnSql.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Uses the same "cmy" plus c database naming as SqlCmy. The adapter opens and closes the
    ''' connection itself during Fill. Nothing is caught here, so query errors reach the caller.
    ''' </summary>
    Private Function GetDataSetCmy(ByVal q As String, ByVal c As String) As DataSet
        Dim scn As New MySqlConnection
        Dim scm As New MySqlCommand
        Dim da As MySqlDataAdapter
        Dim ds As New DataSet

        scn.ConnectionString = "Server=" & "10.127.37.13" & ";Port=3306;User=root;Password=YOUR_DB_PASSWORD;Database=cmy" & c
        scm.Connection = scn
        scm.CommandType = CommandType.Text
        da = New MySqlDataAdapter(q, scn)

        da.Fill(ds)
        scm.Dispose()
        scn.Dispose()

        Return ds
    End Function

    ''' <summary>
    ''' Reloads cy from the service and resets lists and selection state back to the organization
    ''' level, then redraws the organizations and tracks. Any exception is reported as community not
    ''' found.
    ''' </summary>
    Private Sub SelectCommunity()
        Try
            labError.Text = Nothing
            cy = wsd.GetCommunity(CmyName)

            lstOrg.Items.Clear()
            lstGrp.Items.Clear()
            lstVen.Items.Clear()
            exx = 1.0
            org = ""
            grp = ""
            odx = -1
            gdx = -1
            vdx = -1

            txtTid.Text = ""
            txtRace.Text = ""

            lid = 0
            sid = "0"
            ClearVenue()
            DisplaySelected()
            DisplayOrg()
            getTracks()
        Catch ex As Exception
            displayErrorMessage("COMMUNITY NOT FOUND! " & cmy)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 0 means source, 1 local and 2 US dollar. Any other value leaves the button unchanged
    ''' but is still stored in ReportMode and the settings.
    ''' </summary>
    Sub SetReportMode(mode As Integer)
        ReportMode = mode
        If mode = 0 Then
            btnReport.Text = "REPORT SOURCE"
            btnReport.BackColor = Color.Green
        ElseIf mode = 1 Then
            btnReport.Text = "REPORT LOCAL"
            btnReport.BackColor = Color.Indigo
        ElseIf mode = 2 Then
            btnReport.Text = "REPORT US DOLLAR"
            btnReport.BackColor = Color.Gold
        End If
        My.Settings.reportMode = ReportMode
    End Sub

    ''' <summary>
    ''' Clears the group and venue state. When org is set, it looks up odx with GetOdx and copies
    ''' that organization's exc, exz, exr and exy into the form fields, then shows exc in
    ''' labCurrency and reapplies the current report mode.
    ''' </summary>
    Private Sub SelectOrganization()
        Try
            labError.Text = Nothing
            lstGrp.Items.Clear()
            lstVen.Items.Clear()
            exx = 1.0
            grp = ""
            ven = ""
            gdx = -1
            vdx = -1
            lid = 0
            sid = "0"
            ClearVenue()
            ' An empty org stops the method after clearing and leaves odx unchanged.
            If org = "" Then
                Exit Sub
            End If

            odx = GetOdx(org)

            exc = cy.org(odx).exc
            exz = cy.org(odx).exz
            exr = cy.org(odx).exr
            exy = cy.org(odx).exy

            labCurrency.Text = exc
            SetReportMode(ReportMode)

            DisplaySelected()
            DisplayGrp()

        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Renames every lstVen row whose second column equals lid as text. With no match, the list
    ''' stays as it was, and cy is not touched either way.
    ''' </summary>
    Sub updateListVenues(lid As Long, nam As String)
        Dim x As Integer
        For x = 0 To lstVen.Items.Count - 1
            If lstVen.Items(x).SubItems(1).Text = lid.ToString Then
                lstVen.Items(x).Text = nam
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes grp from the text of lstGrp. The group's exx and idleSec then replace the values taken
    ''' from the organization and at login.
    ''' </summary>
    Private Sub SelectGroup()
        Try
            labError.Text = Nothing
            lstVen.Items.Clear()
            lid = 0
            sid = "0"
            grp = ""
            ven = ""
            vdx = -1
            ClearVenue()
            grp = lstGrp.Text
            DisplaySelected()
            ' With no group text, the method stops here and gdx keeps its previous value, since it
            ' is not reset above.
            If grp = "" Then
                Exit Sub
            End If


            gdx = GetGdx(grp)

            exx = cy.org(odx).grp(gdx).exx
            idleSec = cy.org(odx).grp(gdx).idl
            DisplayVen()

        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Needs ven and lid already set. It finds the venue in the current group whose name matches
    ''' ven, ignoring case, and whose lid matches lid, then fills box(1) to box(13) from it. With no
    ''' match vdx stays -1, so ven(-1) throws and the error goes to labError.
    ''' </summary>
    Private Sub SelectVenue()
        DisplaySelected()
        If ven = "" Then
        Else
            Dim venx As String = ""
            Dim lidx As String = ""
            Dim aX As Integer = 0
            Try

                labError.Text = Nothing
                vdx = -1
                For aX = 0 To cy.org(odx).grp(gdx).nvn - 1
                    venx = cy.org(odx).grp(gdx).ven(aX).ven.ToUpper
                    lidx = cy.org(odx).grp(gdx).ven(aX).lid
                    ' Both name and id must match, so two venues with the same name are told apart
                    ' by lid.
                    If venx = ven.ToUpper And lid = lidx Then
                        vdx = aX
                        Exit For
                    End If
                Next

                ClearVenue()
                Dim v As veninfo = cy.org(odx).grp(gdx).ven(vdx)

                lid = v.lid
                sid = lid.ToString.Trim

                box(1).Text = v.lid.ToString
                box(2).Text = v.org
                box(3).Text = v.grp
                box(4).Text = v.ven
                box(5).Text = v.typ

                ' The balance is fetched for every community except PYDG. The "N" format adds
                ' group separators and two decimals; for example, 1234.5 becomes 1,234.50 in an
                ' en-US culture.
                If cmy <> "PYDG" Then
                    Dim at As accountStatus = wsd.GetBalance(lid)
                    box(6).Text = at.bal.ToString("N")
                End If

                box(7).Text = v.cid.ToString
                box(8).Text = v.acc
                box(9).Text = v.pin
                box(10).Text = v.job.ToString
                box(11).Text = v.tx1
                box(12).Text = v.tx2
                box(13).Text = v.flg.ToString

                ' A fresh load marks the venue as unchanged, so VenChanged only reflects edits
                ' made after this point.
                btnSave.BackColor = Color.DarkGreen
                VenChanged = False
                Application.DoEvents()

            Catch ex As Exception
                displayErrorMessage("SELECT VENUE ERROR  " & cmy & " - " & ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen track and fills the track fields. numRace's maximum becomes nrs when nrs is
    ''' positive. Its value is one less than the current race when crc is between 2 and 98; for
    ''' example, crc 5 gives 4. Otherwise the value is 1.
    ''' </summary>
    Private Sub SelectTid()

        Try
            labError.Text = Nothing
            tk = wsd.GetTrack(tid)

            If tk.nts > 0 Then
                ClearBet()

                ' Needs a selected row in lstTid. Without one, the exception is shown in labError.
                tid = lstTid.SelectedItems(0).Text
                txtTid.Text = tid
                txtRace.Text = tk.trk(0).crc.ToString
                labTrk.Text = tk.trk(0).trk.ToUpper
                labNrs.Text = tk.trk(0).nrs

                Application.DoEvents()

                ' The maximum is set before the value because a value above the maximum would
                ' throw.
                If tk.trk(0).nrs > 0 Then numRace.Maximum = tk.trk(0).nrs
                If tk.trk(0).crc > 1 And tk.trk(0).crc < 99 Then
                    numRace.Value = tk.trk(0).crc - 1
                Else
                    numRace.Value = 1
                End If


            End If
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Blanks box(1) to box(13), leaves box(0) alone and marks the venue as unchanged.
    ''' </summary>
    Private Sub ClearVenue()
        Dim i As Integer
        Try
            For i = 1 To 13
                box(i).Text = ""
            Next

            btnSave.BackColor = Color.DarkGreen
            VenChanged = False
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds all nog organization names in order and leaves nothing selected, so no selection
    ''' handler starts with a stale choice.
    ''' </summary>
    Private Sub DisplayOrg()
        Dim i As Integer
        Try
            labError.Text = Nothing
            lstOrg.Items.Clear()
            For i = 0 To cy.nog - 1
                lstOrg.Items.Add(cy.org(i).org)
            Next
            lstOrg.SelectedIndex = -1
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the groups of organization odx, so odx must already be valid. An organization with ngp
    ''' 0 leaves the list empty.
    ''' </summary>
    Private Sub DisplayGrp()
        Dim i As Integer
        Try
            labError.Text = Nothing
            lstGrp.Items.Clear()
            If cy.org(odx).ngp > 0 Then
                For i = 0 To cy.org(odx).ngp - 1
                    lstGrp.Items.Add(cy.org(odx).grp(i).grp)
                Next
                lstGrp.SelectedIndex = -1
            End If

        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub


End Class
