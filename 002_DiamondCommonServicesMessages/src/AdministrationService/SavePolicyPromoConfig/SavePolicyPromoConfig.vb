' Declares the messages for a save call that sends a promo category description, a promo code, a
' CompanyStateLobId and four InsDateTime values for new business and renewal periods, and receives
' a Success flag. The caller fills RequestData and sends it in Request, and the service returns
' ResponseData in Response. No property validates or converts what it is given; each setter stores
' its value unchanged.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.SavePolicyPromoConfig

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Public Fields "

        <DataMember(Name:="PolicyPromoCategoryDscr", EmitDefaultValue:=False)>
        Private m_PolicyPromoCategoryDscr As String

        ''' <summary>
        ''' A Nothing promo code is omitted from the message and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="PromoCode", EmitDefaultValue:=False)>
        Private m_PromoCode As String

        ''' <summary>
        ''' A CompanyStateLobId of 0 is the Integer default, so it is left out and the receiver
        ''' reads 0.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer

        ''' <summary>
        ''' These four dates use InsDateTime rather than Date, unlike the pay plan messages. Each is
        ''' omitted when it holds its type's default value, and the property setters pass it on
        ''' unchanged.
        ''' </summary>
        <DataMember(Name:="NewBusEffectiveDate", EmitDefaultValue:=False)>
        Private m_NewBusEffectiveDate As InsDateTime

        <DataMember(Name:="NewBusExpirationDate", EmitDefaultValue:=False)>
        Private m_NewBusExpirationDate As InsDateTime

        <DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)>
        Private m_RenewalEffectiveDate As InsDateTime

        <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
        Private m_RenewalExpirationDate As InsDateTime

#End Region

#Region " Public Properties "

        Public Property PolicyPromoCategoryDscr() As String
            Get
                Return m_PolicyPromoCategoryDscr
            End Get
            Set(value As String)
                m_PolicyPromoCategoryDscr = value
            End Set
        End Property

        Public Property PromoCode() As String
            Get
                Return m_PromoCode
            End Get
            Set(value As String)
                m_PromoCode = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        Public Property NewBusEffectiveDate() As InsDateTime
            Get
                Return m_NewBusEffectiveDate
            End Get
            Set(value As InsDateTime)
                m_NewBusEffectiveDate = value
            End Set
        End Property

        Public Property NewBusExpirationDate() As InsDateTime
            Get
                Return m_NewBusExpirationDate
            End Get
            Set(value As InsDateTime)
                m_NewBusExpirationDate = value
            End Set
        End Property

        Public Property RenewalEffectiveDate() As InsDateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(value As InsDateTime)
                m_RenewalEffectiveDate = value
            End Set
        End Property

        Public Property RenewalExpirationDate() As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(value As InsDateTime)
                m_RenewalExpirationDate = value
            End Set
        End Property

#End Region

#Region " Constructors "

        ''' <summary>
        ''' This constructor runs only when code calls New; objects read by the data-contract
        ''' serializer are created without it.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Public Fields "

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Omitted when False, so a failed save and an unset flag reach the caller alike as False.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Request and Response bind this namespace's RequestData and ResponseData under wrappers named
    ''' after the operation.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SavePolicyPromoConfig.Request")>
    Public Class Request
        Inherits RequestBase(Of Messages.AdministrationService.SavePolicyPromoConfig.RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SavePolicyPromoConfig.Response")>
    Public Class Response
        Inherits ResponseBase(Of Messages.AdministrationService.SavePolicyPromoConfig.ResponseData)

    End Class

End Namespace
