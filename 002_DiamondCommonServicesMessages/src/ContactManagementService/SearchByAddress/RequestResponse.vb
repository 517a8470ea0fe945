Imports System.ServiceModel

Namespace ContactManagementService.SearchByAddress
    '/// <summary>
    '/// Represents the Request message for the SearchByAddress operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="SearchByAddress.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        '/// <summary>
        '/// Initializes a new instance of the SearchByAddress.Request class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

    '/// <summary>
    '/// Represents the Response message for the SearchByAddress operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="SearchByAddress.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        '/// <summary>
        '/// Initializes a new instance of the SearchByAddress.Response class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

End Namespace
