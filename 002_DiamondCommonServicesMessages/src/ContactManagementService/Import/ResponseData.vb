Imports System.Runtime.Serialization

Namespace ContactManagementService.Import

    '/// <summary>
    '/// Represents the ResponseData class for the Import operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        '/// <summary>
        '/// Member data for the Result property.
        '/// </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result As Enums.ContactManagement.ContactImportResult

        '/// <summary>
        '/// Initializes a new instance of the Import.ResponseData class.
        '/// </summary>
        Public Sub New()

        End Sub

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets the result of the Contact Import transaction.
        '/// </summary>
        Public Property Result As Enums.ContactManagement.ContactImportResult
            Get
                ' The enum member whose value is 0 is the default, so it is never written. The
                ' receiver reads it both when it was sent and when the element is absent.
                Return m_Result
            End Get
            Set(value As Enums.ContactManagement.ContactImportResult)
                m_Result = value
            End Set
        End Property

#End Region


    End Class

End Namespace
