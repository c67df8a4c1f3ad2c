Namespace instGARLETO_ssh_ohneCMD
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog2
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dialog2))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbPw = New System.Windows.Forms.TextBox
        Me.tbIp = New System.Windows.Forms.TextBox
        Me.tbBn = New System.Windows.Forms.TextBox
        Me.tbSshPort = New System.Windows.Forms.TextBox
        Me.gbSshZugasDaten = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdMySqlRootPw = New System.Windows.Forms.Button
        Me.cmdGarletoUserPw = New System.Windows.Forms.Button
        Me.cmdGarletoSqlPw = New System.Windows.Forms.Button
        Me.tbGarletoSqlPw = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbMySqlRootPw = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbGarletoUserPw = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.lbDomainTdl = New System.Windows.Forms.Label
        Me.tbLand = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbEmailAdresse = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbStadt = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbBundesland = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmdPrüfen = New System.Windows.Forms.Button
        Me.tbPHPDateiName = New System.Windows.Forms.TextBox
        Me.tbVollQualiDn = New System.Windows.Forms.TextBox
        Me.tbSSLPort = New System.Windows.Forms.TextBox
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ttdialgo2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbwebmailer = New System.Windows.Forms.GroupBox
        Me.rbWebmailerJa = New System.Windows.Forms.RadioButton
        Me.rbWebmailerNein = New System.Windows.Forms.RadioButton
        Me.gbfirewall = New System.Windows.Forms.GroupBox
        Me.rbFirewallJa = New System.Windows.Forms.RadioButton
        Me.rbFirewallNein = New System.Windows.Forms.RadioButton
        Me.gbHilfeText = New System.Windows.Forms.GroupBox
        Me.lbHilfeText = New System.Windows.Forms.Label
        Me.lbHilfeÜberschrieft = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.gbSshZugasDaten.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gbwebmailer.SuspendLayout()
        Me.gbfirewall.SuspendLayout()
        Me.gbHilfeText.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1391, 571)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.SystemColors.Control
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(468, 43)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(132, 23)
        Me.OK_Button.TabIndex = 13
        Me.OK_Button.Text = "Create Server"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(468, 74)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(132, 23)
        Me.Cancel_Button.TabIndex = 14
        Me.Cancel_Button.Text = "Configure Firewall"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(273, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Company name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(274, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Customer Login:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(278, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "City/Town/Rgn:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(279, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Customer EMail:"
        '
        'tbPw
        '
        Me.tbPw.Location = New System.Drawing.Point(383, 19)
        Me.tbPw.Name = "tbPw"
        Me.tbPw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPw.Size = New System.Drawing.Size(253, 20)
        Me.tbPw.TabIndex = 46
        Me.ttdialgo2.SetToolTip(Me.tbPw, "Einrichtung der Webpräsentationen")
        '
        'tbIp
        '
        Me.tbIp.Enabled = False
        Me.tbIp.Location = New System.Drawing.Point(383, 45)
        Me.tbIp.Name = "tbIp"
        Me.tbIp.Size = New System.Drawing.Size(253, 20)
        Me.tbIp.TabIndex = 45
        Me.tbIp.Text = ""
        Me.ttdialgo2.SetToolTip(Me.tbIp, resources.GetString("tbIp.ToolTip"))
        '
        'tbBn
        '
        Me.tbBn.Location = New System.Drawing.Point(383, 71)
        Me.tbBn.Name = "tbBn"
        Me.tbBn.Size = New System.Drawing.Size(253, 20)
        Me.tbBn.TabIndex = 44
        Me.tbBn.Text = ""
        Me.ttdialgo2.SetToolTip(Me.tbBn, "Übliches Passwort für alle Installationen")
        '
        'tbSshPort
        '
        Me.tbSshPort.Location = New System.Drawing.Point(383, 97)
        Me.tbSshPort.Name = "tbSshPort"
        Me.tbSshPort.Size = New System.Drawing.Size(253, 20)
        Me.tbSshPort.TabIndex = 43
        Me.tbSshPort.Text = ""
        Me.ttdialgo2.SetToolTip(Me.tbSshPort, "Für die Installation von MySQL und phpMyadmin")
        '
        'gbSshZugasDaten
        '
        Me.gbSshZugasDaten.Controls.Add(Me.tbBn)
        Me.gbSshZugasDaten.Controls.Add(Me.Label4)
        Me.gbSshZugasDaten.Controls.Add(Me.tbSshPort)
        Me.gbSshZugasDaten.Controls.Add(Me.Label3)
        Me.gbSshZugasDaten.Controls.Add(Me.tbIp)
        Me.gbSshZugasDaten.Controls.Add(Me.Label2)
        Me.gbSshZugasDaten.Controls.Add(Me.tbPw)
        Me.gbSshZugasDaten.Controls.Add(Me.Label1)
        Me.gbSshZugasDaten.ForeColor = System.Drawing.Color.White
        Me.gbSshZugasDaten.Location = New System.Drawing.Point(12, 377)
        Me.gbSshZugasDaten.Name = "gbSshZugasDaten"
        Me.gbSshZugasDaten.Size = New System.Drawing.Size(651, 126)
        Me.gbSshZugasDaten.TabIndex = 11
        Me.gbSshZugasDaten.TabStop = False
        Me.gbSshZugasDaten.Text = "Passwords for (if available): "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdMySqlRootPw)
        Me.GroupBox2.Controls.Add(Me.cmdGarletoUserPw)
        Me.GroupBox2.Controls.Add(Me.cmdGarletoSqlPw)
        Me.GroupBox2.Controls.Add(Me.tbGarletoSqlPw)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.tbMySqlRootPw)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.tbGarletoUserPw)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(12, 250)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(651, 126)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Your Data"
        Me.ttdialgo2.SetToolTip(Me.GroupBox2, "")
        '
        'cmdMySqlRootPw
        '
        Me.cmdMySqlRootPw.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMySqlRootPw.Location = New System.Drawing.Point(405, 44)
        Me.cmdMySqlRootPw.Name = "cmdMySqlRootPw"
        Me.cmdMySqlRootPw.Size = New System.Drawing.Size(132, 23)
        Me.cmdMySqlRootPw.TabIndex = 24
        Me.cmdMySqlRootPw.Text = "Rebuild Webmailers"
        Me.ttdialgo2.SetToolTip(Me.cmdMySqlRootPw, "Einrichtung bzw. Rekonfigurieren der DNS Dateien")
        Me.cmdMySqlRootPw.UseVisualStyleBackColor = True
        '
        'cmdGarletoUserPw
        '
        Me.cmdGarletoUserPw.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGarletoUserPw.Location = New System.Drawing.Point(405, 70)
        Me.cmdGarletoUserPw.Name = "cmdGarletoUserPw"
        Me.cmdGarletoUserPw.Size = New System.Drawing.Size(132, 23)
        Me.cmdGarletoUserPw.TabIndex = 26
        Me.cmdGarletoUserPw.Text = "Rebuild Webmailers"
        Me.ttdialgo2.SetToolTip(Me.cmdGarletoUserPw, "Einrichtung bzw. Rekonfigurieren der DNS Dateien")
        Me.cmdGarletoUserPw.UseVisualStyleBackColor = True
        '
        'cmdGarletoSqlPw
        '
        Me.cmdGarletoSqlPw.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGarletoSqlPw.Location = New System.Drawing.Point(405, 18)
        Me.cmdGarletoSqlPw.Name = "cmdGarletoSqlPw"
        Me.cmdGarletoSqlPw.Size = New System.Drawing.Size(132, 23)
        Me.cmdGarletoSqlPw.TabIndex = 27
        Me.cmdGarletoSqlPw.Text = "Rebuild Webmailers"
        Me.ttdialgo2.SetToolTip(Me.cmdGarletoSqlPw, "Einrichtung bzw. Rekonfigurieren der DNS Dateien")
        Me.cmdGarletoSqlPw.UseVisualStyleBackColor = True
        '
        'tbGarletoSqlPw
        '
        Me.tbGarletoSqlPw.Location = New System.Drawing.Point(618, 19)
        Me.tbGarletoSqlPw.Name = "tbGarletoSqlPw"
        Me.tbGarletoSqlPw.Size = New System.Drawing.Size(114, 20)
        Me.tbGarletoSqlPw.TabIndex = 27
        Me.ttdialgo2.SetToolTip(Me.tbGarletoSqlPw, "")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(543, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Operations:"
        '
        'tbMySqlRootPw
        '
        Me.tbMySqlRootPw.Location = New System.Drawing.Point(618, 45)
        Me.tbMySqlRootPw.Name = "tbMySqlRootPw"
        Me.tbMySqlRootPw.Size = New System.Drawing.Size(114, 20)
        Me.tbMySqlRootPw.TabIndex = 30
        Me.ttdialgo2.SetToolTip(Me.tbMySqlRootPw, "")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(546, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Reserviert:"
        '
        'tbGarletoUserPw
        '
        Me.tbGarletoUserPw.Location = New System.Drawing.Point(618, 71)
        Me.tbGarletoUserPw.Name = "tbGarletoUserPw"
        Me.tbGarletoUserPw.Size = New System.Drawing.Size(114, 20)
        Me.tbGarletoUserPw.TabIndex = 33
        Me.ttdialgo2.SetToolTip(Me.tbGarletoUserPw, "")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(549, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Reserviert:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.lbDomainTdl)
        Me.GroupBox3.Controls.Add(Me.tbLand)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.tbEmailAdresse)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.tbStadt)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.tbBundesland)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(680, 250)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(757, 126)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Network Resources"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(468, 5)
        Me.ComboBox1.MaxLength = 2
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.TabIndex = 95
        Me.ttdialgo2.SetToolTip(Me.ComboBox1, "Auswahl derInstanz")
        '
        'lbDomainTdl
        '
        Me.lbDomainTdl.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDomainTdl.Location = New System.Drawing.Point(804, 657)
        Me.lbDomainTdl.Name = "lbDomainTdl"
        Me.lbDomainTdl.Size = New System.Drawing.Size(31, 13)
        Me.lbDomainTdl.TabIndex = 92
        Me.lbDomainTdl.Text = "(Tool)"
        Me.lbDomainTdl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbLand
        '
        Me.tbLand.Location = New System.Drawing.Point(723, 72)
        Me.tbLand.MaxLength = 2
        Me.tbLand.Name = "tbLand"
        Me.tbLand.Size = New System.Drawing.Size(126, 20)
        Me.tbLand.TabIndex = 36
        Me.ttdialgo2.SetToolTip(Me.tbLand, "Auswahl derInstanz")
        Me.tbLand.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(684, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "IPs:"
        '
        'tbEmailAdresse
        '
        Me.tbEmailAdresse.Location = New System.Drawing.Point(723, 46)
        Me.tbEmailAdresse.Name = "tbEmailAdresse"
        Me.tbEmailAdresse.Size = New System.Drawing.Size(126, 20)
        Me.tbEmailAdresse.TabIndex = 38
        Me.ttdialgo2.SetToolTip(Me.tbEmailAdresse, "")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(659, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Domain:"
        '
        'tbStadt
        '
        Me.tbStadt.Location = New System.Drawing.Point(723, 20)
        Me.tbStadt.Name = "tbStadt"
        Me.tbStadt.Size = New System.Drawing.Size(126, 20)
        Me.tbStadt.TabIndex = 40
        Me.ttdialgo2.SetToolTip(Me.tbStadt, "")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(689, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "IP:"
        '
        'tbBundesland
        '
        Me.tbBundesland.Location = New System.Drawing.Point(858, 47)
        Me.tbBundesland.Name = "tbBundesland"
        Me.tbBundesland.Size = New System.Drawing.Size(114, 20)
        Me.tbBundesland.TabIndex = 35
        Me.ttdialgo2.SetToolTip(Me.tbBundesland, "")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(813, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Name:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmdPrüfen)
        Me.GroupBox4.Controls.Add(Me.tbPHPDateiName)
        Me.GroupBox4.Controls.Add(Me.tbVollQualiDn)
        Me.GroupBox4.Controls.Add(Me.tbSSLPort)
        Me.GroupBox4.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(680, 377)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(757, 126)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Your Webpages"
        '
        'cmdPrüfen
        '
        Me.cmdPrüfen.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrüfen.ForeColor = System.Drawing.Color.Red
        Me.cmdPrüfen.Location = New System.Drawing.Point(619, 97)
        Me.cmdPrüfen.Name = "cmdPrüfen"
        Me.cmdPrüfen.Size = New System.Drawing.Size(132, 23)
        Me.cmdPrüfen.TabIndex = 28
        Me.cmdPrüfen.Text = "Open Webserver"
        Me.cmdPrüfen.UseVisualStyleBackColor = True
        '
        'tbPHPDateiName
        '
        Me.tbPHPDateiName.BackColor = System.Drawing.Color.LightYellow
        Me.tbPHPDateiName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPHPDateiName.Location = New System.Drawing.Point(622, 18)
        Me.tbPHPDateiName.Name = "tbPHPDateiName"
        Me.tbPHPDateiName.Size = New System.Drawing.Size(126, 20)
        Me.tbPHPDateiName.TabIndex = 36
        Me.tbPHPDateiName.Text = ""
        Me.tbPHPDateiName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttdialgo2.SetToolTip(Me.tbPHPDateiName, "")
        '
        'tbVollQualiDn
        '
        Me.tbVollQualiDn.BackColor = System.Drawing.Color.LightYellow
        Me.tbVollQualiDn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVollQualiDn.Location = New System.Drawing.Point(622, 71)
        Me.tbVollQualiDn.Name = "tbVollQualiDn"
        Me.tbVollQualiDn.Size = New System.Drawing.Size(126, 20)
        Me.tbVollQualiDn.TabIndex = 38
        Me.tbVollQualiDn.Text = ""
        Me.tbVollQualiDn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttdialgo2.SetToolTip(Me.tbVollQualiDn, "")
        '
        'tbSSLPort
        '
        Me.tbSSLPort.BackColor = System.Drawing.Color.LightYellow
        Me.tbSSLPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSSLPort.Location = New System.Drawing.Point(622, 45)
        Me.tbSSLPort.Name = "tbSSLPort"
        Me.tbSSLPort.Size = New System.Drawing.Size(126, 20)
        Me.tbSSLPort.TabIndex = 37
        Me.tbSSLPort.Text = ""
        Me.tbSSLPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttdialgo2.SetToolTip(Me.tbSSLPort, resources.GetString("tbSSLPort.ToolTip"))
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(353, 667)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(537, 1)
        Me.ShapeContainer1.TabIndex = 89
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 1
        Me.LineShape1.X2 = 545
        Me.LineShape1.Y1 = 10
        Me.LineShape1.Y2 = 10
        '
        'gbwebmailer
        '
        Me.gbwebmailer.Controls.Add(Me.rbWebmailerJa)
        Me.gbwebmailer.Controls.Add(Me.rbWebmailerNein)
        Me.gbwebmailer.ForeColor = System.Drawing.Color.White
        Me.gbwebmailer.Location = New System.Drawing.Point(12, 504)
        Me.gbwebmailer.Name = "gbwebmailer"
        Me.gbwebmailer.Size = New System.Drawing.Size(651, 61)
        Me.gbwebmailer.TabIndex = 97
        Me.gbwebmailer.TabStop = False
        Me.gbwebmailer.Text = "Webmailer (For .de domains ONLY)"
        Me.ttdialgo2.SetToolTip(Me.gbwebmailer, "")
        '
        'rbWebmailerJa
        '
        Me.rbWebmailerJa.AutoSize = True
        Me.rbWebmailerJa.Location = New System.Drawing.Point(88, 17)
        Me.rbWebmailerJa.Name = "rbWebmailerJa"
        Me.rbWebmailerJa.Size = New System.Drawing.Size(46, 18)
        Me.rbWebmailerJa.TabIndex = 1
        Me.rbWebmailerJa.Text = "Yes"
        Me.ttdialgo2.SetToolTip(Me.rbWebmailerJa, "")
        Me.rbWebmailerJa.UseVisualStyleBackColor = True
        '
        'rbWebmailerNein
        '
        Me.rbWebmailerNein.AutoSize = True
        Me.rbWebmailerNein.Checked = True
        Me.rbWebmailerNein.Location = New System.Drawing.Point(88, 37)
        Me.rbWebmailerNein.Name = "rbWebmailerNein"
        Me.rbWebmailerNein.Size = New System.Drawing.Size(53, 18)
        Me.rbWebmailerNein.TabIndex = 0
        Me.rbWebmailerNein.TabStop = True
        Me.rbWebmailerNein.Text = "No"
        Me.ttdialgo2.SetToolTip(Me.rbWebmailerNein, "")
        Me.rbWebmailerNein.UseVisualStyleBackColor = True
        '
        'gbfirewall
        '
        Me.gbfirewall.Controls.Add(Me.rbFirewallJa)
        Me.gbfirewall.Controls.Add(Me.rbFirewallNein)
        Me.gbfirewall.ForeColor = System.Drawing.Color.White
        Me.gbfirewall.Location = New System.Drawing.Point(680, 504)
        Me.gbfirewall.Name = "gbfirewall"
        Me.gbfirewall.Size = New System.Drawing.Size(757, 61)
        Me.gbfirewall.TabIndex = 99
        Me.gbfirewall.TabStop = False
        Me.gbfirewall.Text = "Firewall"
        Me.ttdialgo2.SetToolTip(Me.gbfirewall, "")
        '
        'rbFirewallJa
        '
        Me.rbFirewallJa.AutoSize = True
        Me.rbFirewallJa.Location = New System.Drawing.Point(622, 16)
        Me.rbFirewallJa.Name = "rbFirewallJa"
        Me.rbFirewallJa.Size = New System.Drawing.Size(56, 18)
        Me.rbFirewallJa.TabIndex = 3
        Me.rbFirewallJa.Text = "Yes"
        Me.ttdialgo2.SetToolTip(Me.rbFirewallJa, "")
        Me.rbFirewallJa.UseVisualStyleBackColor = True
        '
        'rbFirewallNein
        '
        Me.rbFirewallNein.AutoSize = True
        Me.rbFirewallNein.Checked = True
        Me.rbFirewallNein.Location = New System.Drawing.Point(622, 37)
        Me.rbFirewallNein.Name = "rbFirewallNein"
        Me.rbFirewallNein.Size = New System.Drawing.Size(50, 18)
        Me.rbFirewallNein.TabIndex = 2
        Me.rbFirewallNein.TabStop = True
        Me.rbFirewallNein.Text = "No"
        Me.ttdialgo2.SetToolTip(Me.rbFirewallNein, "")
        Me.rbFirewallNein.UseVisualStyleBackColor = True
        '
        'gbHilfeText
        '
        Me.gbHilfeText.Controls.Add(Me.lbHilfeText)
        Me.gbHilfeText.Controls.Add(Me.lbHilfeÜberschrieft)
        Me.gbHilfeText.ForeColor = System.Drawing.Color.White
        Me.gbHilfeText.Location = New System.Drawing.Point(12, 571)
        Me.gbHilfeText.Name = "gbHilfeText"
        Me.gbHilfeText.Size = New System.Drawing.Size(651, 44)
        Me.gbHilfeText.TabIndex = 11
        Me.gbHilfeText.TabStop = False
        Me.gbHilfeText.Text = "Preferences"
        '
        'lbHilfeText
        '
        Me.lbHilfeText.AutoSize = True
        Me.lbHilfeText.Location = New System.Drawing.Point(9, 9)
        Me.lbHilfeText.Name = "lbHilfeText"
        Me.lbHilfeText.Size = New System.Drawing.Size(646, 13)
        Me.lbHilfeText.TabIndex = 45
        Me.lbHilfeText.Text = "Wählen Sie die betreffende Instance (Nummer) solange, bis der fhem- (linke Seite)" & _
            " und der fh18- (rechte Seite) - Domain- und Provideristname übereinstimmen. Die D" & _
            "omain und der Provider für beide sollten gleich sein."
        '
        'lbHilfeÜberschrieft
        '
        Me.lbHilfeÜberschrieft.AutoSize = True
        Me.lbHilfeÜberschrieft.Location = New System.Drawing.Point(9, -2)
        Me.lbHilfeÜberschrieft.Name = "lbHilfeÜberschrieft"
        Me.lbHilfeÜberschrieft.Size = New System.Drawing.Size(67, 13)
        Me.lbHilfeÜberschrieft.TabIndex = 44
        Me.lbHilfeÜberschrieft.Text = "Hilfe Seite 0"
        '
        'Dialog2
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1580, 637)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbfirewall)
        Me.Controls.Add(Me.gbwebmailer)
        Me.Controls.Add(Me.gbHilfeText)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gbSshZugasDaten)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inst-GARLETO"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.gbSshZugasDaten.ResumeLayout(False)
        Me.gbSshZugasDaten.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.gbwebmailer.ResumeLayout(False)
        Me.gbwebmailer.PerformLayout()
        Me.gbfirewall.ResumeLayout(False)
        Me.gbfirewall.PerformLayout()
        Me.gbHilfeText.ResumeLayout(False)
        Me.gbHilfeText.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbPw As System.Windows.Forms.TextBox
    Friend WithEvents tbIp As System.Windows.Forms.TextBox
    Friend WithEvents tbBn As System.Windows.Forms.TextBox
    Friend WithEvents tbSshPort As System.Windows.Forms.TextBox
    Friend WithEvents gbSshZugasDaten As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdMySqlRootPw As System.Windows.Forms.Button
    Friend WithEvents cmdGarletoUserPw As System.Windows.Forms.Button
    Friend WithEvents cmdGarletoSqlPw As System.Windows.Forms.Button
    Friend WithEvents tbGarletoSqlPw As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbMySqlRootPw As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbGarletoUserPw As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents tbLand As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbEmailAdresse As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbStadt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbBundesland As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents tbPHPDateiName As System.Windows.Forms.TextBox
    Friend WithEvents tbVollQualiDn As System.Windows.Forms.TextBox
    Friend WithEvents tbSSLPort As System.Windows.Forms.TextBox
    Friend WithEvents ttdialgo2 As System.Windows.Forms.ToolTip
    Friend WithEvents gbHilfeText As System.Windows.Forms.GroupBox
    Friend WithEvents lbHilfeText As System.Windows.Forms.Label
    Friend WithEvents lbHilfeÜberschrieft As System.Windows.Forms.Label
    Friend WithEvents cmdPrüfen As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lbDomainTdl As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents gbwebmailer As System.Windows.Forms.GroupBox
    Friend WithEvents rbWebmailerJa As System.Windows.Forms.RadioButton
    Friend WithEvents rbWebmailerNein As System.Windows.Forms.RadioButton
    Friend WithEvents gbfirewall As System.Windows.Forms.GroupBox
    Friend WithEvents rbFirewallJa As System.Windows.Forms.RadioButton
    Friend WithEvents rbFirewallNein As System.Windows.Forms.RadioButton
End Class
End Namespace
