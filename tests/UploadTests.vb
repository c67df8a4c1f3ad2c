Imports System.IO

''' <summary>
''' Needs the SSH server of sshd-start.sh; host, port, user and password come from ssh-test.conf.
''' </summary>
Public Class UploadTests

    ''' <summary>
    ''' Holds the settings from ssh-test.conf, one key=value pair per line; a repeated key keeps its
    ''' last value.
    ''' </summary>
    Private ReadOnly einstellung As New Dictionary(Of String, String)

    Public Sub New()
        For Each zeile As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ssh-test.conf"))
            Dim teile() As String = zeile.Split("="c)
            einstellung(teile(0)) = teile(1)
        Next
    End Sub

    Private Sub Hochladen(ByVal datei As String, ByVal passwort As String)
        ' err is set to True first, so a False afterwards can only come from scp_upload clearing
        ' it.
        My.MyProject.Forms.Form1.err = True
        scp_upload(einstellung("SSH_HOST"), datei, "upload-test.cfg", einstellung("SSH_USER"), passwort, CInt(einstellung("SSH_PORT")))
    End Sub

    <Fact>
    Public Sub ScpUpload_LiefertDieDatei_UndLoeschtErr()
        Dim datei As String = Path.GetTempFileName()
        Dim inhalt As String = "cfg " & Guid.NewGuid().ToString()
        File.WriteAllText(datei, inhalt)
        Hochladen(datei, einstellung("SSH_PASSWORD"))
        Assert.False(My.MyProject.Forms.Form1.err)

        ' A separate ScpClient fetches the file back, and its UTF-8 text must match the unique
        ' content written before the upload.
        Using scp As New Renci.SshNet.ScpClient(einstellung("SSH_HOST"), CInt(einstellung("SSH_PORT")), einstellung("SSH_USER"), einstellung("SSH_PASSWORD"))
            scp.Connect()
            Using angekommen As New MemoryStream()
                scp.Download("upload-test.cfg", angekommen)
                Assert.Equal(inhalt, System.Text.Encoding.UTF8.GetString(angekommen.ToArray()))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ScpUpload_FalschesPasswort_LaesstErrStehen()
        Dim datei As String = Path.GetTempFileName()
        Hochladen(datei, "falsch")
        ' The login fails, so err keeps the True that was set before the call.
        Assert.True(My.MyProject.Forms.Form1.err)
    End Sub

End Class
