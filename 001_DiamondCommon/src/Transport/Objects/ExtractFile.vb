Imports System.Runtime.Serialization

Namespace Transport.Objects

    ''' <summary>
    ''' One file that an extract writes or an import reads.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class ExtractFile
    End Class

End Namespace
