Imports System.Runtime.Serialization

Namespace ContactManagementService.SearchByPreferredCustomerNumber
    '/// <summary>
    '/// Represents the ResponseData class for the SearchByPreferredCustomerNumber operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits SearchResponseData

        '/// <summary>
        '/// Initializes a new instance of the SearchByPreferredCustomerNumber.ResponseData class.
        '/// </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
