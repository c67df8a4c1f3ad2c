''' <summary>
''' Checks the startup wiring: the application's main form, a fresh Dialog2's country field, where
''' zwianz opens and what it shows, and that a text survives encryption and decryption.
''' </summary>
Public Class ProgrammTests

    <Fact>
    Public Sub Start_Form1IstHauptfenster_Dialog2NimmtFreitextLandOhneListe()
        Dim anwendung As New My.MyApplication()
        ' OnCreateMainForm and MainForm are protected, so Geschuetzt reaches them by reflection.
        Geschuetzt(anwendung, "OnCreateMainForm")
        Assert.Same(My.MyProject.Forms.Form1, Geschuetzt(anwendung, "MainForm"))

        Dim dialog As Dialog2 = GeoeffneterDialog()
        Assert.True(dialog.tbLand.Visible)
        Assert.False(dialog.ComboBox1.Visible)
        dialog.Close()
    End Sub

    <Fact>
    Public Sub Hinweis_StehtNebenForm1_UndBleibtNachLoadD2Offen()
        My.MyProject.Forms.Form1.Location = New Point(40, 30)
        My.MyProject.Forms.zwianz = Nothing
        Dim hinweis As zwianz = My.MyProject.Forms.zwianz
        hinweis.zwianz_Load_form1()
        Assert.Equal("Hinweis 1", hinweis.lbzwianz.Text)
        ' Form1 at (40,30) plus an offset of (150,100) gives (190,130).
        Assert.Equal(New Point(190, 130), hinweis.Location)

        hinweis.zwianz_load_d2()
        hinweis.Show()
        ' Twenty DoEvents passes let the queued messages run, so the asserts check that zwianz is
        ' still open after them.
        For i As Integer = 1 To 20
            Application.DoEvents()
        Next
        Assert.False(hinweis.IsDisposed)
        Assert.True(hinweis.Visible)
        Assert.Equal("Hinweis 2", hinweis.lbzwianz.Text)
        hinweis.Close()
    End Sub

    <Fact>
    Public Sub Chiffre_GibtMitGetKeyDenTextZurueck()
        Dim text As String = "192.0.2.10" & "8443" & "index.php" & "22"
        Dim chiffre As String = a.CryptHelper.Encrypt(text)
        Assert.NotEqual(text, chiffre)
        Assert.Equal(text, New a.TripleDesCrypt(a.TripleDesCrypt.GetKey()).DecryptData(chiffre))
    End Sub

End Class
