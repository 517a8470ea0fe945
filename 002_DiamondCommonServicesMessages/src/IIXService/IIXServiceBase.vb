' Adds UseLocalService to RequestBase and CodeInMaint to ResponseBase. The Order and
' LoadIIXTransmissions messages derive from these two classes.
Imports System.Runtime.Serialization

Namespace IIXService

    <DataContract()>
    Public Class IIXServiceRequestBase
        Inherits RequestBase

        <DataMember()>
        Public Property UseLocalService As Boolean
    End Class

    <DataContract()>
    Public Class IIXServiceResponseBase
        Inherits ResponseBase

        <DataMember()>
        Public Property CodeInMaint As Boolean

    End Class

End Namespace
