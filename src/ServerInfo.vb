' Holds a server's address, port and password for data-contract serialization.
Imports System.Runtime.Serialization

<DataContract()> Public Class ServerInfo
        <DataMember()> Public Property ip As String
        <DataMember()> Public Property port As Integer
        <DataMember()> Public Property password As String
End Class
