Imports System.ServiceModel

Namespace ContactManagementService.Load

    '/// <summary>
    '/// Represents the Request message for the Load operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="Load.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        '/// <summary>
        '/// Initializes a new instance of the Load.Request class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

    '/// <summary>
    '/// Represents the Response message for the Load operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="Load.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        '/// <summary>
        '/// Initializes a new instance of the Load.Response class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

End Namespace
