Imports System.Runtime.Serialization

Namespace Transport.Objects

    ''' <summary>
    ''' One policy found for an extract.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class ExportPayloadItem
    End Class

End Namespace
