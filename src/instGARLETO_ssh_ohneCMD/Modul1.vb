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

End Module
End Namespace
