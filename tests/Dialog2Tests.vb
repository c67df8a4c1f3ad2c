''' <summary>
''' Drives one Dialog2 per test through its controls and public methods, and checks what the dialog
''' shows or returns. xUnit builds the class anew for each test, so each test gets a fresh default
''' instance from GeoeffneterDialog, and Dispose closes it afterwards. Events are raised with
''' Ausloesen, which calls the controls' protected On methods, so the dialog's own handlers run as
''' they would on user input.
''' </summary>
Public Class Dialog2Tests
    Implements IDisposable

    Private ReadOnly dialog As Dialog2 = GeoeffneterDialog()

    Public Sub Dispose() Implements IDisposable.Dispose
        dialog.Close()
    End Sub

    <Fact>
    Public Sub Pflichtfelder_OkNurWennAllesGefuelltUndWebpruefungBestanden()
        ' Any text in tbEmailAdresse makes its own TextChanged open a message box, so a filled box
        ' takes its place.
        dialog.tbEmailAdresse = New TextBox With {.Text = "info@example.org"}
        ' Every required field gets "22", which is a number, so the SSH port also passes the
        ' numeric check.
        dialog.tbSSLPort.Text = "8443"
        For Each feld As TextBox In {dialog.tbBn, dialog.tbBundesland, dialog.tbIp, dialog.tbGarletoSqlPw, dialog.tbGarletoUserPw,
                                     dialog.tbMySqlRootPw, dialog.tbSshPort, dialog.tbPw, dialog.tbStadt, dialog.tbLand}
            feld.Text = "22"
        Next
        ' All fields are filled, yet OK stays disabled while cmdPrüfen still has a caption.
        ' Emptying that caption and rerunning felder_prüfung is what the test treats as a passed
        ' web check.
        Assert.False(dialog.OK_Button.Enabled)

        dialog.cmdPrüfen.Text = ""
        dialog.felder_prüfung()
        Assert.True(dialog.OK_Button.Enabled)

        ' CInt in the OK handler needs a number, so a word in the SSH port keeps OK disabled.
        dialog.tbSshPort.Text = "zwo"
        ' There is no explicit felder_prüfung call here: the test expects the text change itself
        ' to redo the check, both when disabling and when enabling OK.
        Assert.False(dialog.OK_Button.Enabled)
        dialog.tbSshPort.Text = "22"
        Assert.True(dialog.OK_Button.Enabled)

        dialog.tbLand.Text = ""
        ' tbLand is still visible at this point, so an empty tbLand on its own disables OK.
        Assert.False(dialog.OK_Button.Enabled)

        ' With the list loaded, ComboBox1 is the required country field instead.
        dialog.tbLand.Visible = False
        ' Hiding tbLand raises no text change, so the check is run by hand. OK stays off until the
        ' empty ComboBox1 gets "DE".
        dialog.felder_prüfung()
        Assert.False(dialog.OK_Button.Enabled)
        dialog.ComboBox1.Text = "DE"
        dialog.felder_prüfung()
        Assert.True(dialog.OK_Button.Enabled)

        dialog.tbStadt.Text = ""
        ' tbStadt stays required on the ComboBox1 path as well.
        Assert.False(dialog.OK_Button.Enabled)
    End Sub

    <Fact>
    Public Sub Knoepfe_LiegenGanzImSichtbarenTeilDesDialogs()
        For Each knopf As Button In {dialog.OK_Button, dialog.Cancel_Button, dialog.cmdPrüfen,
                                     dialog.cmdGarletoSqlPw, dialog.cmdGarletoUserPw, dialog.cmdMySqlRootPw}
            ' The button's client area in screen coordinates must lie inside the client area of
            ' every ancestor up to the form, so no group box clips it. The button's name serves as
            ' the failure message.
            Dim flaeche As Rectangle = knopf.RectangleToScreen(knopf.ClientRectangle)
            Dim behaelter As Control = knopf.Parent
            Do While behaelter IsNot Nothing
                Assert.True(behaelter.RectangleToScreen(behaelter.ClientRectangle).Contains(flaeche), knopf.Name)
                behaelter = behaelter.Parent
            Loop
        Next
    End Sub

    <Fact>
    Public Sub PasswortKnoepfe_GebenIhrFeldFreiUndFuellenEsMitPw()
        Dim paare As New Dictionary(Of Button, TextBox) From {
            {dialog.cmdGarletoSqlPw, dialog.tbGarletoSqlPw},
            {dialog.cmdGarletoUserPw, dialog.tbGarletoUserPw},
            {dialog.cmdMySqlRootPw, dialog.tbMySqlRootPw}}
        For Each paar As KeyValuePair(Of Button, TextBox) In paare
            ' The field starts disabled and holds the stale text "alt", so the asserts pass only
            ' if the click both enables the field and overwrites it.
            paar.Value.Enabled = False
            paar.Value.Text = "alt"
            paar.Key.PerformClick()
            Assert.True(paar.Value.Enabled)
            ' pw() is called again after the click and must equal the field's text, so it has to
            ' give the same text on repeated calls.
            Assert.Equal(dialog.pw(), paar.Value.Text)
        Next
    End Sub

    <Fact>
    Public Sub SslPort_DoppelklickGibtPort_AbfrageSperrtUndGibtBeiSshPortFrei()
        Ausloesen(dialog.tbSSLPort, "OnDoubleClick", EventArgs.Empty)
        ' CInt throws unless the double-click wrote digits, and the port must lie between 1025 and
        ' 65534.
        Dim port As Integer = CInt(dialog.tbSSLPort.Text)
        Assert.InRange(port, 1025, 65534)

        dialog.tbSshPort.Text = "22"
        ' With the SSH port at 22 and a different SSL port, SSL_abfrage returns an empty string
        ' and locks tbSSLPort.
        Assert.Equal("", dialog.SSL_abfrage())
        Assert.False(dialog.tbSSLPort.Enabled)

        dialog.tbSSLPort.Enabled = True
        dialog.tbSSLPort.Text = ""
        dialog.tbSshPort.Text = "8443"
        ' Here the SSL port equals the SSH port (8443 for both), so the check must reopen the
        ' field and empty it.
        dialog.tbSSLPort.Text = "8443"
        dialog.SSL_abfrage()
        Assert.True(dialog.tbSSLPort.Enabled)
        Assert.Equal("", dialog.tbSSLPort.Text)
    End Sub

    <Fact>
    Public Sub SslPort_ZuLangOderKeineZahl_BleibtOffen()
        ' Six digits are more than a port's five, so the text is cleared while the field stays
        ' editable.
        dialog.tbSSLPort.Text = "123456"
        dialog.SSL_abfrage()
        Assert.Equal("", dialog.tbSSLPort.Text)
        Assert.True(dialog.tbSSLPort.Enabled)

        dialog.tbSSLPort.Text = "abc"
        dialog.SSL_abfrage()
        ' Letters are left as typed and the field stays editable, unlike the over-long number.
        Assert.Equal("abc", dialog.tbSSLPort.Text)
        Assert.True(dialog.tbSSLPort.Enabled)
    End Sub

    <Fact>
    Public Sub Hilfe_KlickZeigtTooltip_GruppenSetzenUeberschrift()
        Ausloesen(dialog.tbSSLPort, "OnClick", EventArgs.Empty)
        ' A click on the field shows its help line in lbHilfeText. Clicks on the group boxes set
        ' the heading in lbHilfeÜberschrieft instead.
        Assert.Equal("SSL-Port des Webservers", dialog.lbHilfeText.Text)

        Ausloesen(dialog.gbwebmailer, "OnClick", EventArgs.Empty)
        Assert.Equal("Webmailer (For .de domains ONLY)", dialog.lbHilfeÜberschrieft.Text)
        Ausloesen(dialog.gbfirewall, "OnClick", EventArgs.Empty)
        Assert.Equal("Firewall", dialog.lbHilfeÜberschrieft.Text)
    End Sub

    <Fact>
    Public Sub Textfelder_VerlassenKuerzt_KlickLeertNurOhneGegenstueck()
        For Each feld As TextBox In {dialog.tbLand, dialog.tbBundesland, dialog.tbStadt}
            feld.Text = "  Ulm "
            ' Leaving a field trims spaces on both sides, so "  Ulm " becomes "Ulm".
            Ausloesen(feld, "OnLeave", EventArgs.Empty)
            Assert.Equal("Ulm", feld.Text)
        Next

        Ausloesen(dialog.tbBundesland, "OnClick", EventArgs.Empty)
        ' tbBundesland keeps its text on click while tbStadt is filled, and is cleared once
        ' tbStadt is empty.
        Assert.Equal("Ulm", dialog.tbBundesland.Text)
        dialog.tbStadt.Text = ""
        Ausloesen(dialog.tbBundesland, "OnClick", EventArgs.Empty)
        Assert.Equal("", dialog.tbBundesland.Text)

        dialog.tbStadt.Text = "Ulm"
        Ausloesen(dialog.tbStadt, "OnClick", EventArgs.Empty)
        ' tbStadt is cleared on click even though it holds text.
        Assert.Equal("", dialog.tbStadt.Text)
    End Sub

    <Fact>
    Public Sub Instanzfeld_LaesstNurBuchstabenDurch()
        ' A, Z, a and z are the edges of both letter ranges, and all four must pass.
        For Each zeichen As Char In "AZaz"
            Dim taste As New KeyPressEventArgs(zeichen)
            Ausloesen(dialog.ComboBox1, "OnKeyPress", taste)
            Assert.False(taste.Handled)
        Next
        ' The ASCII neighbours just outside the letter ranges ('@' before A, '[' after Z, '`'
        ' before a, '{' after z), a digit and backspace (code 8) must all be swallowed by setting
        ' Handled.
        For Each zeichen As Char In "@[`{1" & ChrW(8)
            Dim taste As New KeyPressEventArgs(zeichen)
            Ausloesen(dialog.ComboBox1, "OnKeyPress", taste)
            Assert.True(taste.Handled)
        Next
    End Sub

    <Fact>
    Public Sub Auswahl_GibtWebmailerUndFirewallKennung()
        ' Both radio groups default to No, and checking the Ja buttons switches the returned
        ' tokens to Yes.
        Assert.Equal("WebMailer_No", dialog.tools_Webmailer_yn())
        Assert.Equal("Firewall_No", dialog.tools_Firewall_yn())
        dialog.rbWebmailerJa.Checked = True
        dialog.rbFirewallJa.Checked = True
        Assert.Equal("WebMailer_Yes", dialog.tools_Webmailer_yn())
        Assert.Equal("Firewall_Yes", dialog.tools_Firewall_yn())
    End Sub

End Class
