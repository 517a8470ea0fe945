Imports System.ServiceModel

Namespace ContactManagementService.Save
    '/// <summary>
    '/// Represents the Request message for the Save operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="Save.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        '/// <summary>
        '/// Initializes a new instance of the Save.Request class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

    '/// <summary>
    '/// Represents the Response message for the Save operation of the ContactManagementService.
    '/// </summary>
    <MessageContract(WrapperName:="Save.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        '/// <summary>
        '/// Initializes a new instance of the Save.Response class.
        '/// </summary>
        Public Sub New()

        End Sub
    End Class

End Namespace
