Imports System.Runtime.Serialization

Namespace ContactManagementService.SearchByAddress
    '/// <summary>
    '/// Represents the ResponseData class for the SearchByAddress operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits SearchResponseData

        '/// <summary>
        '/// Initializes a new instance of the SearchByAddress.ResponseData class.
        '/// </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
