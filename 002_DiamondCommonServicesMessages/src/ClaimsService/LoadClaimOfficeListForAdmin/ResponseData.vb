' Returns the claim offices as an InsCollection of Office, with Office registered as a known type
' of the contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimOfficeListForAdmin
    <DataContract(), KnownType(GetType(Objects.Claims.Office))> Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' The field initializer gives an empty list only to instances built in code; the
        ''' data-contract serializer runs no initializers when deserializing, so a response without
        ''' this member yields Nothing.
        ''' </summary>
        <DataMember(Name:="ClaimOfficeList", EmitDefaultValue:=False)> Dim m_ClaimOfficeList As New Objects.InsCollection(Of Objects.Claims.Office)
        Public Property ClaimOfficeList As Objects.InsCollection(Of Objects.Claims.Office)
            Get
                Return m_ClaimOfficeList
            End Get
            Set(value As Objects.InsCollection(Of Objects.Claims.Office))
                m_ClaimOfficeList = value
            End Set
        End Property
#End Region

    End Class
End Namespace
