Imports System.Runtime.Serialization

Namespace Transport.Objects

    ''' <summary>
    ''' What an extract is to take, as the create-extract request carries it.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class ExportPayload
    End Class

End Namespace
