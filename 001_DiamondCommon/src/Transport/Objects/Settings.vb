Imports System.Runtime.Serialization

Namespace Transport.Objects

    ''' <summary>
    ''' The settings of one extract or import run between two installations, as the transport messages carry them.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class Settings
    End Class

End Namespace
