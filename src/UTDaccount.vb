''' <summary>
''' A form that shows one account's fields in text boxes and sends back only the fields the user
''' edits. Load copies the values from acc into the boxes and then sets isLoaded. After that, each
''' box's TextChanged handler records a pending update in the box's Tag as "field,value". When the
''' form closes by any route, saveEdits walks the form's controls and passes each tagged box to
''' updateTable, which sends it to the service and reports any reply other than "success". The order
''' matters: Tags written before isLoaded is set would send every field back on close.
''' </summary>
Public Class UTDaccount
    ''' <summary>
    ''' Must be assigned before the form is shown, because Load reads it directly with no check for
    ''' Nothing.
    ''' </summary>
    Public acc As IBN.accountClass
    Dim txtChanged As Boolean = False
    ''' <summary>
    ''' Guards every TextChanged handler. It stays False while Load fills the boxes, and it stays
    ''' False for good if acc reports an error, so in that case no edits are recorded and nothing is
    ''' saved on close.
    ''' </summary>
    Dim isLoaded As Boolean = False
    ''' <summary>
    ''' Either shows the account's status message and fills nothing, or fills every box from acc and
    ''' then turns on change tracking.
    ''' </summary>
    Private Sub UTDaccount_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        ' Any status text other than exactly "success" counts as a failure, and its text is shown
        ' as it stands.
        If acc.exm <> "success" Then
            labError.Text = acc.exm
        Else
            labVenueName.Text = ven
            txtLid.Text = acc.lid
            txtAccountID.Text = acc.accountId
            txtAccountGroupID.Text = acc.accountGroupId
            txtAddress.Text = acc.addressLine1
            txtArea.Text = acc.area
            txtBalance.Text = acc.Balance
            txtBlock.Text = acc.block.ToString
            txtChecks.Text = acc.checks.ToString
            txtCity.Text = acc.city
            txtContestID.Text = acc.contestId
            txtCountry.Text = acc.country
            txtCurrencyID.Text = acc.currencyId
            txtDateOfBirth.Text = acc.dateOfBirth
            txtDisabled.Text = acc.disabled.ToString
            txtEmail.Text = acc.email
            txtExpires.Text = acc.expires
            txtExtensionData.Text = acc.ExtensionData
            txtExternalAccountID.Text = acc.externalAccountId
            txtFee.Text = acc.Fee
            txtFirstName.Text = acc.firstName
            txtLanguage.Text = acc.language
            txtLastName.Text = acc.lastName
            txtLid.Text = acc.lid
            txtMiddleInitial.Text = acc.middleInitial
            txtNoTax.Text = acc.noTax.ToString
            txtNotes.Text = acc.notes
            txtPassword.Text = acc.password
            txtPatronID.Text = acc.patronId
            txtPhone.Text = acc.phone
            txtPin.Text = acc.pin
            txtPromotion.Text = acc.promotion.ToString
            txtReason.Text = acc.reason
            txtReferenceID.Text = acc.referenceId
            txtSecondaryID.Text = acc.secondaryId
            txtSecurityPhrase.Text = acc.securityPhrase
            txtState.Text = acc.state
            txtTaxID.Text = acc.taxId
            txtTournamentID.Text = acc.tournamentId
            txtUser.Text = acc.user
            txtVerified.Text = acc.verified.ToString
            txtVIP.Text = acc.VIP.ToString
            txtW2G.Text = acc.W2G.ToString
            txtZip.Text = acc.Zip
            ' Set last on purpose. Each assignment above raises that box's TextChanged while
            ' isLoaded is still False, so the loaded values are not tagged as edits.
            isLoaded = True
        End If

    End Sub
    ''' <summary>
    ''' Sends one field to the service. Any reply other than "success" is shown in a prompt, since the
    ''' form is closing, and kept in labError.
    ''' </summary>
    Private Sub updateTable(field As String, value As String)
        ' The field and value come from one box's Tag, split by saveEdits. One call is made per
        ' edited field, and the reply text is compared with "success".
        Dim m As String = wsd.UpdateAccountROS(lid, field, value)
        If m <> "success" Then
            labError.Text = m
            qes.message(3, "ACCOUNT UPDATE ERROR", m)
        End If

    End Sub

    Private Sub txtLid_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtLid.TextChanged
        ' Every keystroke overwrites the Tag, so only the final text is sent. The field name comes
        ' first and the text follows the first comma.
        If isLoaded Then CType(sender, TextBox).Tag = "lid," & txtLid.Text
    End Sub

    Private Sub txtAccountID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAccountID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "accountID," & txtAccountID.Text
    End Sub

    Private Sub txtPin_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPin.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "pin," & txtPin.Text
    End Sub

    Private Sub txtUser_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtUser.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "user," & txtUser.Text
    End Sub

    Private Sub txtPatronID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPatronID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "patronID," & txtPatronID.Text
    End Sub

    Private Sub txtCustomerSessionID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCustomerSessionID.TextChanged
        ' Writes to the control by name instead of through sender. Because this control is the
        ' sender, the effect is the same.
        If isLoaded Then txtCustomerSessionID.Tag = "customerSessionID," & txtCustomerSessionID.Text
    End Sub

    Private Sub txtExternalAccountID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtExternalAccountID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "externalAccountID," & txtExternalAccountID.Text
    End Sub

    Private Sub txtAccountGroupID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAccountGroupID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "accountGroupID," & txtAccountGroupID.Text
    End Sub

    Private Sub txtReferenceID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtReferenceID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "referenceID," & txtReferenceID.Text
    End Sub

    Private Sub txtTournamentID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTournamentID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "tournamentID," & txtTournamentID.Text
    End Sub

    Private Sub txtContestID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtContestID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "contestID," & txtContestID.Text
    End Sub

    Private Sub txtCurrencyID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCurrencyID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "currencyID," & txtCurrencyID.Text
    End Sub

    Private Sub txtFirstName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFirstName.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "firstName," & txtFirstName.Text
    End Sub

    Private Sub txtMiddleInitial_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMiddleInitial.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "middleInitial," & txtMiddleInitial.Text
    End Sub

    Private Sub txtLastName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtLastName.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "lastName," & txtLastName.Text
    End Sub

    Private Sub txtTaxID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTaxID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "taxId," & txtTaxID.Text
    End Sub

    Private Sub txtDateOfBirth_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDateOfBirth.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "dateOfBirth," & txtDateOfBirth.Text
    End Sub

    Private Sub txtAddress_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAddress.TextChanged
        ' Commas in the text are kept. "Main St, Apt 2" becomes the Tag "address,Main St, Apt 2",
        ' and saveEdits splits it at the first comma only.
        If isLoaded Then CType(sender, TextBox).Tag = "address," & txtAddress.Text
    End Sub

    Private Sub txtCity_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCity.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "city," & txtCity.Text
    End Sub

    Private Sub txtState_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtState.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "state," & txtState.Text
    End Sub

    Private Sub txtZip_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtZip.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "zip," & txtZip.Text
    End Sub

    Private Sub txtCountry_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCountry.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "country," & txtCountry.Text
    End Sub

    Private Sub txtPhone_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPhone.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "phone," & txtPhone.Text
    End Sub

    Private Sub txtEmail_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtEmail.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "email," & txtEmail.Text
    End Sub

    Private Sub txtVIP_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtVIP.TextChanged
        Dim a As Integer
        If isLoaded Then
            ' The Tag changes only when the text reads true or false, in any letter case. Any
            ' other text leaves the Tag as it was, so the last valid entry, or nothing, is sent.
            If txtVIP.Text.ToUpper = "FALSE" Or txtVIP.Text.ToUpper = "TRUE" Then
                ' IIf turns the text into a Boolean through Visual Basic's string conversion. For
                ' example, "tRUe" gives 1, and the Tag becomes "vip,1".
                a = IIf(txtVIP.Text, 1, 0)
                CType(sender, TextBox).Tag = "vip," & a.ToString
            End If
        End If
    End Sub

    Private Sub txtPromotion_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPromotion.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "promotion," & txtPromotion.Text
    End Sub

    Private Sub txtW2G_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtW2G.TextChanged
        Dim a As Integer
        If isLoaded Then
            ' Same true/false rule as VIP: only those two words, in any case, update the Tag, as
            ' "w2g,1" or "w2g,0".
            If txtW2G.Text.ToUpper = "FALSE" Or txtW2G.Text.ToUpper = "TRUE" Then
                a = IIf(txtW2G.Text, 1, 0)
                CType(sender, TextBox).Tag = "w2g," & a.ToString
            End If
        End If
    End Sub

    Private Sub txtNoTax_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNoTax.TextChanged
        Dim a As Integer
        If isLoaded Then
            ' Sent as 1 or 0 rather than as the displayed text. Load shows noTax through ToString.
            If txtNoTax.Text.ToUpper = "FALSE" Or txtNoTax.Text.ToUpper = "TRUE" Then
                a = IIf(txtNoTax.Text, 1, 0)
                CType(sender, TextBox).Tag = "noTax," & a.ToString
            End If
        End If
    End Sub

    Private Sub txtChecks_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtChecks.TextChanged
        Dim a As Integer
        If isLoaded Then
            ' Follows the same 1/0 mapping. Text that is not true or false leaves any earlier Tag
            ' in place.
            If txtChecks.Text.ToUpper = "FALSE" Or txtChecks.Text.ToUpper = "TRUE" Then
                a = IIf(txtChecks.Text, 1, 0)
                CType(sender, TextBox).Tag = "checks," & a.ToString
            End If
        End If
    End Sub

    Private Sub txtFee_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFee.TextChanged
        ' The text is forwarded exactly as typed; no numeric check is made here.
        If isLoaded Then CType(sender, TextBox).Tag = "fee," & txtFee.Text
    End Sub

    Private Sub txtReason_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtReason.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "reason," & txtReason.Text
    End Sub

    Private Sub txtBalance_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtBalance.TextChanged
        ' Like the fee, the balance is sent as raw text. Any reformatting happens on the receiving
        ' side, if at all.
        If isLoaded Then CType(sender, TextBox).Tag = "balance," & txtBalance.Text
    End Sub

    Private Sub txtArea_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtArea.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "area," & txtArea.Text
    End Sub

    Private Sub txtBlock_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtBlock.TextChanged
        ' Unlike the Boolean boxes, block and promotion are sent as typed rather than mapped to 1
        ' or 0.
        If isLoaded Then CType(sender, TextBox).Tag = "block," & txtBlock.Text
    End Sub

    Private Sub txtNotes_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNotes.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "notes," & txtNotes.Text
    End Sub

    Private Sub txtPassword_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPassword.TextChanged
        ' The typed password is placed in the Tag as plain text and is sent on close like any
        ' other field.
        If isLoaded Then CType(sender, TextBox).Tag = "password," & txtPassword.Text
    End Sub

    Private Sub txtSecondaryID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSecondaryID.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "secondaryID," & txtSecondaryID.Text
    End Sub

    Private Sub txtSecurityPhrase_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSecurityPhrase.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "securityPhrase," & txtSecurityPhrase.Text
    End Sub

    Private Sub txtExtensionData_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtExtensionData.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "extensionData," & txtExtensionData.Text
    End Sub

    Private Sub txtExpires_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtExpires.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "expires," & txtExpires.Text
    End Sub

    Private Sub txtVerified_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtVerified.TextChanged
        Dim a As Integer
        If isLoaded Then
            ' Verified follows the same true/false-to-1/0 rule as VIP.
            If txtVerified.Text.ToUpper = "FALSE" Or txtVerified.Text.ToUpper = "TRUE" Then
                a = IIf(txtVerified.Text, 1, 0)
                CType(sender, TextBox).Tag = "verified," & a.ToString
            End If
        End If
    End Sub

    Private Sub txtLanguage_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtLanguage.TextChanged
        If isLoaded Then CType(sender, TextBox).Tag = "language," & txtLanguage.Text
    End Sub

    Private Sub txtDisabled_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDisabled.TextChanged
        Dim a As Integer
        If isLoaded Then
            ' Disabled follows the same rule. For example, "FALSE" gives the Tag "disabled,0".
            If txtDisabled.Text.ToUpper = "FALSE" Or txtDisabled.Text.ToUpper = "TRUE" Then
                a = IIf(txtDisabled.Text, 1, 0)
                CType(sender, TextBox).Tag = "disabled," & a.ToString
            End If

        End If
    End Sub

    ''' <summary>
    ''' Visits only the form's direct child controls, because Me.Controls does not descend into
    ''' containers. Only TextBox children are handled, so any box placed inside a panel or group box
    ''' is neither tinted nor saved.
    ''' </summary>
    Private Sub saveEdits()
        For Each ctrl As Control In Me.Controls
            If TypeOf (ctrl) Is TextBox Then
                ' Every box is tinted, whether edited or not: empty boxes turn light yellow and
                ' the rest go back to the normal window color. This runs while the form is
                ' closing.
                If ctrl.Text = "" Then
                    ctrl.BackColor = Color.LightYellow
                Else
                    ctrl.BackColor = SystemColors.Window
                End If
                ' A box with no Tag was never edited after loading, so it is skipped and its field
                ' is not sent.
                If Not ctrl.Tag = Nothing Then
                    Dim s As String = CStr(ctrl.Tag)
                    ' The limit of 2 keeps the value whole. For example, "notes,a,b" splits into
                    ' "notes" and "a,b", not three parts.
                    Dim s2() As String = s.Split(New Char() {","c}, 2)
                    ' Each tagged box is sent on its own. A failed update shows its prompt and the
                    ' loop goes on with the remaining boxes.
                    updateTable(s2(0), s2(1))
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Saving happens on every close, including the window's close box and btnClose. Nothing here
    ''' sets e.Cancel, so the form closes even if some updates fail.
    ''' </summary>
    Private Sub UTDaccount_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        saveEdits()
    End Sub
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        ' Goes through FormClosing, so the close button saves pending edits the same way as any
        ' other close.
        Me.Close()
    End Sub
End Class
