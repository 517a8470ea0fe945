Imports System.Runtime.Serialization

Namespace Transport.Objects

    ''' <summary>
    ''' One table that an extract can take.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class ExportPayloadTable
    End Class

End Namespace
