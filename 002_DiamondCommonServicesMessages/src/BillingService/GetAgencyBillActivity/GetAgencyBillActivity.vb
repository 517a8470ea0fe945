' Defines the response for fetching agency bill activity, a success flag plus a collection of
' AgencyBillActivity items, along with the Request and Response message wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting

Namespace BillingService.GetAgencyBillActivity

    <DataContract()>
    <KnownType(GetType(AgencyBillActivity))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
            
        ''' <summary>
        ''' The wire name is AgencyActivities. The initializer gives responses built in code an
        ''' empty collection. The data contract serializer does not run initializers when it creates
        ''' a received object, so this field holds only what the message carried.
        ''' </summary>
        <DataMember(Name:="AgencyActivities", EmitDefaultValue:=False)>
        Private m_AgencyBillActivities As New InsCollection(Of AgencyBillActivity)

#End Region


#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read-only, with no setter, so callers fill the collection in place with Add rather than
        ''' replacing it.
        ''' </summary>
        Public ReadOnly Property AgencyBillActivities() As InsCollection(Of AgencyBillActivity)

            Get
                Return m_AgencyBillActivities
            End Get

        End Property

#End Region

    End Class

    ''' <summary>
    ''' The wrapper names here read GetBillAgencyActivity, and clients match on these exact strings.
    ''' </summary>
    <MessageContract(WrapperName:="GetBillAgencyActivity.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetBillAgencyActivity.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
