Namespace instGARLETO_ssh_ohneCMD
Public Class Form1
    ' Connection data that Dialog2 fills and reads back; err stays True while an upload failed.
    Public err As Boolean = False
    Public bn As String = ""
    Public pw As String = ""
    Public ip As String = ""
    Public cripher As String = ""
    Public port As Integer

    ''' <summary>
    ''' The setup dialog opens first, modally; it hides this form until its OK shows it again.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dialog2.ShowDialog(Me)
    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        zwianz.zwianz_Load_form1()
        zwianz.Show(Me)
    End Sub
End Class
End Namespace
