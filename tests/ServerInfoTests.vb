Imports System.Runtime.Serialization
Imports System.Xml.Linq
Imports TorneNix

Public Class ServerInfoTests
    <Fact>
    Public Sub DataContractCarriesExactlyIpPortAndPassword()
        Dim serializer As New DataContractSerializer(GetType(ServerInfo))
        Using stream As New MemoryStream()
            serializer.WriteObject(stream, New ServerInfo With {.ip = "127.0.0.1", .port = 7777, .password = "secret"})
            ' Rewinds the stream so XElement.Load reads the XML just written.
            stream.Position = 0
            ' Each child element of the root becomes one name-to-text entry, so any extra data
            ' member would add a key and fail the comparison; the port appears as the text 7777.
            Dim fields = XElement.Load(stream).Elements().ToDictionary(Function(x) x.Name.LocalName, Function(x) x.Value)
            Assert.Equal(New Dictionary(Of String, String) From {{"ip", "127.0.0.1"}, {"password", "secret"}, {"port", "7777"}}, fields)
        End Using
    End Sub
End Class
