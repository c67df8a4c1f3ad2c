' Stand-in for the JHSoftware DNS client, which no registry serves: only the members that
' Dialog2.dnsIp calls. The lookup is real and is handed to the DnsClient package.
Imports DnsClient

Namespace JHSoftware

Public Class DnsClient

    Public Enum IPVersion
        IPv4
    End Enum

    Public Class RequestOptions
        Public Property DnsServers As System.Net.IPAddress()
    End Class

    ''' <summary>
    ''' Asks the servers in options.DnsServers for the host's A records and returns their addresses.
    ''' </summary>
    Public Shared Function LookupHost(ByVal host As String, ByVal version As IPVersion, ByVal options As RequestOptions) As System.Net.IPAddress()
        Dim client As New LookupClient(options.DnsServers)
        Dim antwort As IDnsQueryResponse = client.Query(host, QueryType.A)
        Return antwort.Answers.ARecords().Select(Function(eintrag) eintrag.Address).ToArray()
    End Function

End Class

End Namespace
