Imports System.ServiceModel

Namespace ContactManagementService.SearchByPreferredCustomerNumber
    '/// <summary>
    '/// Represents the Request message for the SearchByPreferredCustomerNumber operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="SearchByPreferredCustomerNumber.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        '/// <summary>
        '/// Initializes a new instance of the SearchByPreferredCustomerNumber.Request class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

    '/// <summary>
    '/// Represents the Response message for the SearchByPreferredCustomerNumber operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="SearchByPreferredCustomerNumber.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        '/// <summary>
        '/// Initializes a new instance of the SearchByPreferredCustomerNumber.Response class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

End Namespace
