Imports JHSoftware.DnsClient
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports Tamir.SharpSsh
Imports Tamir.SharpSsh.java
Imports Tamir.SharpSsh.jsch
Imports Ionic.Zip

Namespace instGARLETO_ssh_ohneCMD
''' <summary>
''' Members added to this module are callable everywhere without qualification.
''' </summary>
Module Modul1

    ''' <summary>
    ''' Copies the local file over SCP to the remote path. Form1.err is cleared only once the file
    ''' is up; any failure leaves it as the caller set it, without throwing.
    ''' </summary>
    Public Sub scp_upload(ByVal host As String, ByVal datei As String, ByVal ziel As String, ByVal benutzer As String, ByVal passwort As String, ByVal port As Integer)
        Try
            Using scp As New Renci.SshNet.ScpClient(host, port, benutzer, passwort)
                scp.Connect()
                scp.Upload(New IO.FileInfo(datei), ziel)
            End Using
            Form1.err = False
        Catch ex As Exception
        End Try
    End Sub

End Module
End Namespace
