Imports System.ServiceModel

Namespace ContactManagementService.SearchByName

    '/// <summary>
    '/// Represents the Request message for the SearchByName operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="SearchByName.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        '/// <summary>
        '/// Initializes a new instance of the SearchByName.Request class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

    '/// <summary>
    '/// Represents the Response message for the SearchByName operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="SearchByName.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        '/// <summary>
        '/// Initializes a new instance of the SearchByName.Response class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

End Namespace
