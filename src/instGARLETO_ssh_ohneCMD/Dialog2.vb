' Collects the settings for a server setup: login data, an SSH port, an SSL port, a fully
' qualified domain name, a PHP file name, location data and generated passwords. The dialog hides
' Form1 while it is shown. Every edit runs felder_prüfung, which enables OK only when all required
' fields are filled and cmdPrüfen has passed its web check. On OK, the values are copied to
' Form1's shared fields. cfg_erstellen then joins the fields into cfg_string, SaveCFGFile writes
' that string to a file in the application directory, and cfg_hochladen sends the file with
' scp_upload.
Imports System.IO
Imports System.Net

Namespace instGARLETO_ssh_ohneCMD
Public Class Dialog2

    'acessable variables
    Dim cfg_string As String = ""
    ''' <summary>
    ''' generieren reads single characters from this string by position.
    ''' </summary>
    Dim random_string As String = ""
    Dim zufall As New Random
    ''' <summary>
    ''' Shared, so every Dialog2 instance draws its random numbers from this one cryptographic
    ''' generator.
    ''' </summary>
    Private Shared ReadOnly zufall_krypto As New System.Security.Cryptography.RNGCryptoServiceProvider
    Dim fertig As Boolean = False
    ''' <summary>
    ''' Filled by liste_laden with the trimmed third field of each list line, and searched by
    ''' ComboBox1_Leave.
    ''' </summary>
    Dim list_of_all_websites As ListBox = New ListBox

    ''' <summary>
    ''' The order of steps matters here. Form1.ip, bn, pw and port must be set before cfg_hochladen
    ''' reads them. cfg_erstellen must fill cfg_string before SaveCFGFile writes it. The file must
    ''' be written before it is uploaded.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Set to True before the save and upload. The success branch below runs only if something
        ' in between sets it back to False.
        Form1.err = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Form1.Show()
        Form1.Activate()
        Form1.bn = tbBn.Text
        Form1.pw = tbPw.Text
        Form1.ip = tbIp.Text
        ' felder_prüfung enables OK only for a numeric SSH port, so CInt can convert it here.
        Form1.port = CInt(tbSshPort.Text)
        Form1.ToggleEditor.Visible = False
        Form1.BatchBuildTextFile.Visible = False
        Form1.BuildDrive.Visible = False
        cfg_erstellen()
        MsgBox("", MsgBoxStyle.Information)
        SaveCFGFile(cfg_string)
        cfg_hochladen()
        Form1.Refresh()
        Dim dateiname, pfad As String
        If Form1.err = False Then
            ' The IP address, SSL port, PHP file name and SSH port are joined and passed to
            ' Encrypt, and the result is stored on Form1.
            Form1.cripher = a.CryptHelper.Encrypt(tbIp.Text & "" & tbSSLPort.Text & "" & tbPHPDateiName.Text & "" & tbSshPort.Text)
            Form1.Visible = True
            Me.Refresh()
        Else
            ' On the error path, the process started is the application base directory joined with
            ' dateiname.
            pfad = AppDomain.CurrentDomain.BaseDirectory
            dateiname = ""
            Process.Start(pfad & dateiname)
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' The End statement below stops the whole process at once, not only this dialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End
    End Sub

    Private Sub cmdGarletoSqlPw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGarletoSqlPw.Click
        ' The box is enabled before it is filled. Setting Text raises TextChanged, so
        ' felder_prüfung runs again.
        tbGarletoSqlPw.Enabled = True
        tbGarletoSqlPw.Text = ""
        tbGarletoSqlPw.Text = pw()
    End Sub

    Private Sub cmdGarletoUserPw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGarletoUserPw.Click
        tbGarletoUserPw.Enabled = True
        tbGarletoUserPw.Text = ""
        tbGarletoUserPw.Text = pw()
    End Sub

    Private Sub cmdMySqlRootPw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMySqlRootPw.Click
        tbMySqlRootPw.Enabled = True
        tbMySqlRootPw.Text = ""
        tbMySqlRootPw.Text = pw()
    End Sub

    ''' <summary>
    ''' Joins twelve generieren calls. Each call adds at most one character, so the result is at
    ''' most 12 characters long.
    ''' </summary>
    Public Function pw() As String
        Dim pw_string As String = ""
        For i As Integer = 1 To 12
            pw_string = pw_string & generieren()
        Next
        Return pw_string
    End Function

    ''' <summary>
    ''' Same as pw, but with eight draws. tbPHPDateiName_DoubleClick uses it to build a file name.
    ''' </summary>
    Public Function datei_php() As String
        Dim datei_php_string As String = ""
        For i As Integer = 1 To 8
            datei_php_string = datei_php_string & generieren()
        Next
        Return datei_php_string
    End Function

    ''' <summary>
    ''' Takes one character of random_string at a position from 1 to 62, because zufallszahl
    ''' excludes the upper bound. Mid returns an empty string for a position past the end of
    ''' random_string. Any exception shows a message and returns Nothing.
    ''' </summary>
    Public Function generieren() As String
        Try
            Dim zeichen As String = Mid(random_string, zufallszahl(1, 63), 1)
            generieren = zeichen
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            generieren = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Gives an even draw from untergrenze up to obergrenze - 1 by rejecting raw values at or above
    ''' the largest multiple of the range. Example (1, 63): bereich = 62. 4294967295 Mod 62 = 3, so
    ''' grenze = 4294967292. Values from 4294967292 up are drawn again, and the rest map to 1 + wert
    ''' Mod 62.
    ''' </summary>
    Private Shared Function zufallszahl(ByVal untergrenze As Integer, ByVal obergrenze As Integer) As Integer
        ' Equal bounds make bereich 0, and the Mod below then throws DivideByZeroException. A
        ' lower bound above the upper bound makes CUInt throw OverflowException.
        Dim bereich As UInteger = CUInt(obergrenze - untergrenze)
        Dim grenze As UInteger = UInteger.MaxValue - (UInteger.MaxValue Mod bereich)
        Dim puffer(3) As Byte
        Dim wert As UInteger
        Do
            zufall_krypto.GetBytes(puffer)
            wert = BitConverter.ToUInt32(puffer, 0)
        Loop While wert >= grenze
        Return untergrenze + CInt(wert Mod bereich)
    End Function

    ''' <summary>
    ''' WriteAllText replaces any existing file. ByRef has no effect here, since DateiInhalt is not
    ''' changed.
    ''' </summary>
    Public Sub SaveCFGFile(ByRef DateiInhalt As String)
        Dim dateiname As String
        Dim pfad As String = AppDomain.CurrentDomain.BaseDirectory
        dateiname = ""
        If Directory.Exists(pfad) Then
            File.WriteAllText(pfad & dateiname, DateiInhalt)
        Else
            Directory.CreateDirectory(pfad)
            File.WriteAllText(pfad & dateiname, DateiInhalt)
        End If
    End Sub

    ''' <summary>
    ''' Fields are joined in a fixed order, and the upload sends this string as the configuration.
    ''' Reordering them changes the file layout. tbEmailAdresse and lbDomainTdl are joined with no
    ''' separator between them.
    ''' </summary>
    Private Sub cfg_erstellen()
        Dim firewall, datum As String
        Dim land As String = ""
        ' DateString is the current system date as a string in MM-dd-yyyy form.
        datum = DateString
        ' A non-empty tbLand takes priority. Otherwise the country comes from the dropdown.
        If tbLand.Text = "" Then
            land = ComboBox1.Text
        Else
            land = tbLand.Text
        End If
        Dim webmailer As String = tools_Webmailer_yn()
        firewall = tools_Firewall_yn()
        ' PHP_weg receives a property ByRef, so VB writes its result back into tbPHPDateiName.Text
        ' after the call.
        Me.cfg_string = "" & tbGarletoSqlPw.Text & "" & tbGarletoUserPw.Text & "" & tbMySqlRootPw.Text & "" & land _
            & "" & tbBundesland.Text & "" & tbStadt.Text & "" & tbEmailAdresse.Text & lbDomainTdl.Text _
            & "" & tbSSLPort.Text & "" & tbIp.Text & "" & PHP_weg(tbPHPDateiName.Text) _
            & "" & tbVollQualiDn.Text & "" & webmailer & "" & firewall & "" & datum & ""
    End Sub

    Private Sub Dialog2_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Form1 stays hidden while the dialog is open. OK_Button_Click shows it again.
        Form1.Hide()
    End Sub

    Private Sub Dialog2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub Dialog2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub Dialog2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbHilfeText.Text = ""
        lbHilfeÜberschrieft.Text = ""

        'dropdown menu
        ComboBox1.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBox1.AutoCompleteSource = AutoCompleteSource.ListItems

        ' If the list file cannot be read, the free-text tbLand replaces the dropdown.
        ' felder_prüfung then checks tbLand instead of ComboBox1.
        Dim liste_ok As Boolean = liste_laden()
        If liste_ok Then
        Else
            ComboBox1.Visible = False
            tbLand.Visible = True
        End If
    End Sub

    Private Sub cfg_hochladen()
        Dim pfad As String = AppDomain.CurrentDomain.BaseDirectory
        ' Reads the connection data from Form1, so OK_Button_Click must set Form1.ip, bn, pw and
        ' port first.
        scp_upload(Form1.ip, pfad & "", "", Form1.bn, Form1.pw, Form1.port)
    End Sub

    Private Sub tbLand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLand.Click
        ' The clicked control's tooltip becomes the help text in the side panel.
        Dim ret As String = ttdialgo2.GetToolTip(tbLand)
        lbHilfeText.ForeColor = Color.White
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbLand_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLand.Leave
        Dim land As String = tbLand.Text
        ' Writing the trimmed text back raises TextChanged, so the field check runs on the trimmed
        ' value.
        land = Trim(land)
        tbLand.Text = ""
        tbLand.Text = land
    End Sub

    Private Sub tbBundesland_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBundesland.Click
        ' Clearing the state field when the city is empty keeps the two in step. tbStadt_Click
        ' does the same in reverse.
        If tbStadt.Text = "" Then tbBundesland.Text = ""
        Dim ret As String = ttdialgo2.GetToolTip(tbBundesland)
        lbHilfeText.ForeColor = Color.White
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbBundesland_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBundesland.Leave
        Dim bundesland As String = tbBundesland.Text
        bundesland = Trim(bundesland)
        tbBundesland.Text = ""
        tbBundesland.Text = bundesland
    End Sub

    Private Sub tbBundesland_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBundesland.TextChanged
        felder_prüfung()
    End Sub

    Private Sub tbStadt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbStadt.Click
        If tbBundesland.Text = "" Then tbStadt.Text = ""
        Dim ret As String = ttdialgo2.GetToolTip(tbStadt)
        lbHilfeText.ForeColor = Color.White
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbStadt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbStadt.Leave
        Dim stadt As String = tbStadt.Text
        stadt = Trim(stadt)
        tbStadt.Text = ""
        tbStadt.Text = stadt
    End Sub

    Private Sub tbStadt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbStadt.TextChanged
        felder_prüfung()
    End Sub

    Private Sub tbEmailAdresse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEmailAdresse.Click
        Dim ret As String = ttdialgo2.GetToolTip(tbEmailAdresse)
        lbHilfeText.ForeColor = Color.White
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbEmailAdresse_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEmailAdresse.Leave
        Dim email As String = tbEmailAdresse.Text
        email = Trim(email)
        tbEmailAdresse.Text = ""
        tbEmailAdresse.Text = email
    End Sub

    Private Sub tbEmailAdresse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEmailAdresse.TextChanged
        ' Clearing the text raises TextChanged again. The nested call sees empty text and only
        ' runs felder_prüfung.
        If tbEmailAdresse.Text.Contains("") Or tbEmailAdresse.Text.Contains("") Then
            tbEmailAdresse.Text = ""
            MessageBox.Show("")
        End If
        felder_prüfung()
    End Sub

    ''' <summary>
    ''' OK is enabled only when every required field is non-empty, the SSH port is a number, and
    ''' cmdPrüfen no longer shows "Open Webserver", that is, after the web check passed. The return
    ''' value is always True.
    ''' </summary>
    Public Function felder_prüfung() As Boolean
        Dim felder_leer As Boolean
        ' The two branches differ only in which country control counts as required: ComboBox1 when
        ' tbLand is hidden, tbLand otherwise.
        If tbLand.Visible = False Then
            felder_leer = tbBn.Text = "" _
                    Or tbBundesland.Text = "" _
                    Or tbEmailAdresse.Text = "" _
                    Or tbIp.Text = "" _
                    Or tbGarletoSqlPw.Text = "" _
                    Or tbGarletoUserPw.Text = "" _
                    Or ComboBox1.Text = "" _
                    Or tbMySqlRootPw.Text = "" _
                    Or Not IsNumeric(tbSshPort.Text) _
                    Or tbPw.Text = "" _
                    Or tbStadt.Text = "" _
                    Or cmdPrüfen.Text = "Open Webserver"
            If felder_leer Then
                OK_Button.Enabled = False
            Else : OK_Button.Enabled = True
            End If
            Return True
        Else
            felder_leer = tbBn.Text = "" _
                    Or tbBundesland.Text = "" _
                    Or tbEmailAdresse.Text = "" _
                    Or tbIp.Text = "" _
                    Or tbGarletoSqlPw.Text = "" _
                    Or tbGarletoUserPw.Text = "" _
                    Or tbLand.Text = "" _
                    Or tbMySqlRootPw.Text = "" _
                    Or Not IsNumeric(tbSshPort.Text) _
                    Or tbPw.Text = "" _
                    Or tbStadt.Text = "" _
                    Or cmdPrüfen.Text = "Open Webserver"
            If felder_leer Then
                OK_Button.Enabled = False
            Else : OK_Button.Enabled = True
            End If
            Return True
        End If
    End Function

    Private Sub tbBn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBn.Click
        Dim ret As String = ttdialgo2.GetToolTip(tbBn)
        lbHilfeText.ForeColor = Color.White
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbBn_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBn.Leave
        lbHilfeText.Text = ""
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbBn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBn.TextChanged
        felder_prüfung()
    End Sub

    Private Sub tbPw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPw.Click
        Dim ret As String = ttdialgo2.GetToolTip(tbPw)
        lbHilfeText.ForeColor = Color.White
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbPw_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPw.Leave
        lbHilfeText.Text = ""
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbPw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPw.TextChanged
        felder_prüfung()
    End Sub

    Private Sub tbIp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIp.Click
        Dim ret As String = ttdialgo2.GetToolTip(tbIp)
        lbHilfeText.ForeColor = Color.White
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbIp_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIp.Leave
        Dim _ip_address As System.Net.IPAddress = Nothing

        ' The prefix checks below run on the parsed address's ToString form, not on the raw input.
        If IPAddress.TryParse(tbIp.Text, _ip_address) Then
            If _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") _
                Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") _
                Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") _
                Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") _
                Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") _
                Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") Or _ip_address.ToString.StartsWith("") Then
                ' The answer of this box is not read, and the address is kept either way.
                MsgBox("", MsgBoxStyle.YesNo)
            End If
        Else
            MessageBox.Show("")
            ' Clearing the text raises TextChanged, which disables OK because the IP is required.
            tbIp.Text = ""
        End If

    End Sub

    Private Sub tbIp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIp.TextChanged
        felder_prüfung()
    End Sub

    Private Sub tbSshPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSshPort.Click
        Dim ret As String = ttdialgo2.GetToolTip(tbSshPort)
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbSshPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSshPort.TextChanged
        felder_prüfung()

        ' Two empty boxes also count as equal. Clearing the SSH port while the SSL port is empty
        ' shows this box too.
        If tbSshPort.Text = tbSSLPort.Text Then
            ' The SSL port is always cleared, re-enabled and marked red, whatever the user
            ' answers.
            MsgBox("", MsgBoxStyle.YesNo)
            tbSSLPort.Text = ""
            tbSSLPort.Enabled = True
            tbSSLPort.BackColor = Color.Red
        End If

    End Sub

    Private Sub tbLand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLand.TextChanged
        felder_prüfung()
    End Sub

    Private Sub tbGarletoSqlPw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGarletoSqlPw.Click
        Dim ret As String = ttdialgo2.GetToolTip(tbGarletoSqlPw)
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbGarletoSqlPw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGarletoSqlPw.TextChanged
        felder_prüfung()
    End Sub

    Private Sub tbGarletoUserPw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGarletoUserPw.Click
        Dim ret As String = ttdialgo2.GetToolTip(tbGarletoUserPw)
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbGarletoUserPw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGarletoUserPw.TextChanged
        felder_prüfung()
    End Sub

    Private Sub tbMySqlRootPw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMySqlRootPw.Click
        Dim ret As String = ttdialgo2.GetToolTip(tbMySqlRootPw)
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    Private Sub tbMySqlRootPw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMySqlRootPw.TextChanged
        felder_prüfung()
    End Sub

    Private Sub tbSSLPort_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSSLPort.DoubleClick
        Dim zufall_port As New Random
        ' A new Random is created on each double click. Next excludes its upper bound, so the port
        ' is 1025 to 65534.
        tbSSLPort.Text = CStr(zufall_port.Next(1025, 65535))
    End Sub

    Private Sub tbSSLPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSSLPort.Click

        If tbSSLPort.Text = "" Then tbSSLPort.Text = ""
        Dim ret As String = ttdialgo2.GetToolTip(tbSSLPort)
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""

    End Sub

    Private Sub tbVollQualiDn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbVollQualiDn.Click
        ' Any click clears the domain, so an accepted value has to be typed again. While the field
        ' is disabled it receives no clicks.
        tbVollQualiDn.Text = ""
        Dim ret As String = ttdialgo2.GetToolTip(tbVollQualiDn)
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    ''' <summary>
    ''' Queries the fixed DNS servers for IPv4 addresses only and joins every address found with no
    ''' separator. Any failure, including a name that does not resolve, returns an empty string
    ''' rather than throwing.
    ''' </summary>
    Public Shared Function dnsIp(ByVal host As String) As String
        Dim ips As IPAddress()
        Dim options As JHSoftware.DnsClient.RequestOptions
        Try
            options = New JHSoftware.DnsClient.RequestOptions
            options.DnsServers = New IPAddress() {IPAddress.Parse(""), IPAddress.Parse(""), IPAddress.Parse(""), IPAddress.Parse("")}

            ips = JHSoftware.DnsClient.LookupHost(host, JHSoftware.DnsClient.IPVersion.IPv4, options)
            Dim ergebnis As String = ""

            For Each ip As IPAddress In ips
                ergebnis = ergebnis & ip.ToString
            Next
            dnsIp = ergebnis
        Catch ex As Exception
            dnsIp = ""
        End Try
    End Function

    Private Sub tbPHPDateiName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPHPDateiName.Enter
        ' Entering the field wipes the name. A name accepted by PHPDatei_Abfrage is safe from this
        ' only because that method disables the field.
        tbPHPDateiName.Text = ""
    End Sub

    Private Sub tbPHPDateiName_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPHPDateiName.DoubleClick
        Dim datei_name As String
        datei_name = datei_php()
        datei_name = datei_name & ""
        tbPHPDateiName.Text = datei_name
        tbPHPDateiName.BackColor = Color.White

        ' Disabling the field marks the name as accepted. cmdPrüfen_Click needs this field
        ' disabled to finish the check.
        tbPHPDateiName.Enabled = False

    End Sub

    Private Sub tbPHPDateiName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPHPDateiName.Click
        Dim ret As String = ttdialgo2.GetToolTip(tbPHPDateiName)
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = ""
    End Sub

    ''' <summary>
    ''' Cuts the string at the first character of the match and keeps that character, because Mid
    ''' takes 1 to position. Being ByRef, it also changes the caller's variable.
    ''' </summary>
    Public Function PHP_weg(ByRef datei_name As String) As String
        'php-file besteht oder  php-verzeichnis besteht
        If datei_name.Contains("") Or datei_name.Contains("") Then
            Dim position As Integer = 0

            position = InStr(datei_name, "")
            ' Mid(…, 1, position) keeps the characters up to and including the match.
            datei_name = Mid(datei_name, 1, position)

        End If
        PHP_weg = datei_name
    End Function

    Private Sub tbSSLPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSSLPort.TextChanged
        felder_prüfung()

    End Sub

    ''' <summary>
    ''' Validates the SSL port and locks the field when it is accepted. The messages collected are
    ''' returned, and cmdPrüfen_Click reads an empty result as success.
    ''' </summary>
    Public Function SSL_abfrage() As String
        Dim meldung As String = ""
        Dim zahl As Integer

        If tbSSLPort.Text = "" Then
            tbSSLPort.Text = ""
            meldung = meldung & ""

        ElseIf tbSSLPort.TextLength < 6 And tbSSLPort.TextLength > 0 Then
            Try
                zahl = CInt(tbSSLPort.Text)
                tbSSLPort.BackColor = Color.White

                tbSSLPort.Enabled = False

            Catch ex As Exception
                meldung = meldung & ""
            End Try

        Else
            meldung = meldung & ""

            tbSSLPort.Text = ""
            tbSSLPort.Text = ""
        End If

        ' This runs after the checks above, so even a port that was just accepted is cleared and
        ' unlocked if it matches the SSH port.
        If tbSshPort.Text = tbSSLPort.Text Then
            meldung = meldung & ""

            tbSSLPort.Text = ""

            tbSSLPort.Enabled = True

        End If

        SSL_abfrage = meldung

    End Function

    ''' <summary>
    ''' Resolves the domain with dnsIp and pings the result. On success, it locks the field and
    ''' copies the address into tbIp, which replaces any typed IP. On failure, it clears the domain.
    ''' </summary>
    Public Function FQDN_Abfrage() As String
        Dim FQDN_returnvalue As String = ""
        Dim ip_adresse As String
        Dim erreichbar As Boolean

        If tbVollQualiDn.Text = "" Or tbVollQualiDn.Text = "" Then
            tbVollQualiDn.Text = ""
            FQDN_returnvalue = FQDN_returnvalue & ""

        Else
            Try
                ip_adresse = dnsIp(tbVollQualiDn.Text)
                Try
                    ' With several addresses, dnsIp returns them joined together. Ping then
                    ' throws, and the inner Catch records the failure.
                    erreichbar = My.Computer.Network.Ping(ip_adresse)

                    If erreichbar Then
                        tbVollQualiDn.BackColor = Color.White

                        tbVollQualiDn.Enabled = False

                        FQDN_returnvalue = FQDN_returnvalue & "" & ip_adresse & ""
                        tbIp.Text = ip_adresse
                        ' The prefixed domain shown here ends up in cfg_string next to the email
                        ' address.
                        lbDomainTdl.Text = "" & tbVollQualiDn.Text

                    Else
                        FQDN_returnvalue = FQDN_returnvalue & "" & tbVollQualiDn.Text & ""
                        tbVollQualiDn.Text = ""
                    End If

                Catch ex As Exception
                    FQDN_returnvalue = FQDN_returnvalue & "" & tbVollQualiDn.Text & ""
                End Try
            Catch ex_dns As Exception
            End Try
        End If

        FQDN_Abfrage = FQDN_returnvalue
    End Function

    ''' <summary>
    ''' Normalizes the PHP file name. Every branch that accepts a name sets the field's back color
    ''' to white and disables it. Only the first branch writes a message, and the caller treats an
    ''' empty result as success.
    ''' </summary>
    Public Function PHPDatei_Abfrage() As String
        Dim datei_name As String
        Dim PHP_String As String = ""

        datei_name = tbPHPDateiName.Text
        Dim zahl As Integer

        If datei_name.Contains("") Or datei_name = "" Then
            If datei_name = "" Then
                tbPHPDateiName.Text = ""
                PHP_String = PHP_String & ""
            Else
                PHP_String = PHP_String & ""
                tbPHPDateiName.Text = ""
            End If
        ElseIf datei_name.Contains("") Or datei_name.Contains("") Then
            If datei_name.Contains("") Then
                zahl = 0
                zahl = InStr(datei_name, "")
                ' As in PHP_weg, the name is cut after the first character of the match, and then
                ' a suffix is added.
                datei_name = Mid(datei_name, 1, zahl)
                datei_name = datei_name & ""
                tbPHPDateiName.Text = datei_name
            End If
            tbPHPDateiName.BackColor = Color.White

            tbPHPDateiName.Enabled = False

        ElseIf datei_name.Contains("") = False Then
            datei_name = datei_name & ""
            tbPHPDateiName.Text = datei_name
            tbPHPDateiName.BackColor = Color.White
            tbPHPDateiName.Enabled = False
        Else
            ' Strings.Left keeps the leftmost characters up to the given count, and then the
            ' suffix is added.
            datei_name = Strings.Left(datei_name, CInt(""))
            datei_name = datei_name & ""
            tbPHPDateiName.Text = datei_name
            tbPHPDateiName.BackColor = Color.White
            tbPHPDateiName.Enabled = False
        End If

        PHPDatei_Abfrage = PHP_String

    End Function

    ''' <summary>
    ''' The button works as a toggle. While its text is "Open Webserver", a click runs the checks.
    ''' Otherwise a click unlocks the three web fields and resets the button, which blocks OK again.
    ''' </summary>
    Private Sub cmdPrüfen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrüfen.Click
        Dim treffer As Integer
        Dim message_ok As String
        Dim fqdn_string As String
        Dim php_string As String
        Dim ssl_string As String

        If cmdPrüfen.Text = "Open Webserver" Then
            ' The domain must contain the search string exactly twice. Any other count unlocks all
            ' three fields and resets the button.
            treffer = domain_prüfen()
            If treffer = 2 Then
                message_ok = ""
                ssl_string = SSL_abfrage()
                If ssl_string = "" Then
                Else
                    message_ok = message_ok & ""
                    message_ok = message_ok & ssl_string & ""
                End If

                ' This runs after SSL_abfrage. On success, it overwrites tbIp, whose TextChanged
                ' recomputes the OK state.
                fqdn_string = FQDN_Abfrage()
                If fqdn_string = "" Then
                    tbVollQualiDn.Text = ""
                End If
                message_ok = message_ok & ""
                message_ok = message_ok & fqdn_string & ""

                php_string = PHPDatei_Abfrage()
                If php_string = "" Then
                Else
                    message_ok = message_ok & ""
                    message_ok = message_ok & php_string
                End If

                ' Green help text needs both messages empty and the domain locked. FQDN_Abfrage
                ' locks the domain only when the ping succeeds.
                If ssl_string = "" And php_string = "" And tbVollQualiDn.Enabled = False Then
                    lbHilfeÜberschrieft.Text = ""
                    lbHilfeText.ForeColor = Color.LimeGreen
                    lbHilfeText.Text = message_ok
                Else
                    lbHilfeÜberschrieft.Text = ""
                    lbHilfeText.ForeColor = Color.Red
                    lbHilfeText.Text = message_ok
                End If

                ' The button leaves the "Open Webserver" state only when all three fields are
                ' locked. Only then can felder_prüfung enable OK.
                If tbSSLPort.Enabled = False And tbVollQualiDn.Enabled = False And tbPHPDateiName.Enabled = False Then
                    cmdPrüfen.ForeColor = Color.LimeGreen
                    cmdPrüfen.Text = ""
                End If
            Else
                MsgBox("", MsgBoxStyle.Exclamation)
                tbSSLPort.Enabled = True
                tbVollQualiDn.Enabled = True
                tbPHPDateiName.Enabled = True
                cmdPrüfen.Text = "Open Webserver"
                cmdPrüfen.ForeColor = Color.Red

            End If

        Else
            tbSSLPort.Enabled = True
            tbVollQualiDn.Enabled = True
            tbPHPDateiName.Enabled = True
            cmdPrüfen.Text = "Open Webserver"
            cmdPrüfen.ForeColor = Color.Red
        End If

        ' Runs on every path, so the OK button always reflects the new state of cmdPrüfen.
        felder_prüfung()

    End Sub

    ''' <summary>
    ''' Each line is split on '|' and needs at least three fields. A shorter line or a missing file
    ''' throws, and False is returned, but items added before the failing line stay in both lists.
    ''' </summary>
    Private Function liste_laden() As Boolean
        Try
            Dim pfad As String = AppDomain.CurrentDomain.BaseDirectory
            Dim element_array() As String

            For Each item As String In File.ReadAllLines(pfad & "")
                element_array = item.Split(New Char() {"|"c})
                ComboBox1.Items.Add(element_array(0) & "" & element_array(1))
                list_of_all_websites.Items.Add(Trim(element_array(2)))
            Next

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Sub ComboBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        ' Only ASCII letters A–Z and a–z get through. Digits, spaces and control keys such as
        ' Backspace are all marked handled and dropped.
        If Not (AscW(e.KeyChar) >= 65 AndAlso AscW(e.KeyChar) <= 90 OrElse AscW(e.KeyChar) >= 97 AndAlso AscW(e.KeyChar) <= 122) Then
            e.Handled = True
        End If

    End Sub

    Private Sub ComboBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.Leave
        Dim eingabe As String = ComboBox1.Text
        ' Only the first two characters, trimmed, are kept. For example, a dropdown entry starting
        ' "ab" is reduced to "ab" and must appear in list_of_all_websites.
        eingabe = Mid(eingabe, 1, 2)
        eingabe = Trim(eingabe)

        If list_of_all_websites.Items.Contains(eingabe) Then
            ComboBox1.Text = eingabe
        Else
            MsgBox("This instancename is already taken. But the instance ID not! Please chose another Instance!", MsgBoxStyle.YesNo)
            ' Clearing the dropdown raises no check here, but it leaves the country empty for the
            ' next felder_prüfung run.
            ComboBox1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Counts matches of the search string in the domain. Starting at -1 makes the first search
    ''' begin at index 0. Each later search starts one past the previous match, so overlapping
    ''' matches count too. For example, matches at indexes 3 and 9 give 2, which is the only count
    ''' cmdPrüfen_Click accepts.
    ''' </summary>
    Public Function domain_prüfen() As Integer
        Dim webserver_domain As String = tbVollQualiDn.Text

        domain_prüfen = 0
        Dim zahl As Integer = -1
        Dim gefunden As Boolean

        Do
            zahl = webserver_domain.IndexOf("", zahl + 1)

            gefunden = (zahl < 0) = False
            If gefunden = True Then
                domain_prüfen = domain_prüfen + 1
            End If
        Loop Until gefunden = False

    End Function

    Private Sub gbwebmailer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbwebmailer.Click
        Dim ret As String = ttdialgo2.GetToolTip(gbwebmailer)
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = "Webmailer (For .de domains ONLY)"
    End Sub

    Private Sub gbfirewall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbfirewall.Click
        Dim ret As String = ttdialgo2.GetToolTip(gbfirewall)
        lbHilfeText.Text = ret
        lbHilfeÜberschrieft.Text = "Firewall"
    End Sub

    ''' <summary>
    ''' The returned token is written as-is into cfg_string by cfg_erstellen. tools_Firewall_yn
    ''' works the same way.
    ''' </summary>
    Public Function tools_Webmailer_yn() As String

        If rbWebmailerJa.Checked Then
            Return "WebMailer_Yes"
        Else : Return "WebMailer_No"
        End If
    End Function

    Public Function tools_Firewall_yn() As String
        If rbFirewallJa.Checked Then
            Return "Firewall_Yes"
        Else : Return "Firewall_No"
        End If
    End Function

End Class
End Namespace
