Imports System.ServiceModel

Namespace ContactManagementService.PurgeContacts
    '/// <summary>
    '/// Represents the Request message for the PurgeContacts operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="PurgeContacts.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        '/// <summary>
        '/// Initializes a new instance of the PurgeContacts.Request class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

    '/// <summary>
    '/// Represents the Response message for the PurgeContacts operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="PurgeContacts.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        '/// <summary>
        '/// Initializes a new instance of the PurgeContacts.Response class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

End Namespace
