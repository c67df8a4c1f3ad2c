Namespace instGARLETO_ssh_ohneCMD
Public Class zwianz
    Dim form1bol As Boolean = False
    Dim errorbol As Boolean = False

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Public Sub zwianz_Load_form1()

        lbzwianz.Text = "Hinweis 1"

        ' Places the notice 150 right and 100 down from Form1; the Manual start position keeps
        ' this.
        Me.Location = New Point(
        My.Forms.Form1.Location.X + 150,
        My.Forms.Form1.Location.Y + 100)

        form1bol = True
    End Sub

    Public Sub zwianz_load_d2()

        lbzwianz.Text = "Hinweis 2"

        Me.Location = New Point(
        My.Forms.Form1.Location.X + 150,
        My.Forms.Form1.Location.Y + 100)

        errorbol = True
    End Sub

    ''' <summary>
    ''' Both notices stay open once shown, the one set up by zwianz_load_d2 as well.
    ''' </summary>
    Private Sub zwianz_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If errorbol Then

            Me.Refresh()
        End If

        If form1bol Then

            Me.Refresh()
        End If
    End Sub
End Class
End Namespace
