' Messages for loading the promo configuration for a promo code. The request carries PromoCode,
' and the response returns an InsCollection of PolicyPromoCategory from the static data objects.
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace AdministrationService
Namespace LoadPolicyPromoConfig

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PromoCode of Nothing is left out of the serialized request.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PromoCode", EmitDefaultValue:=False)>
        Private m_PromoCode As String
        Public Property PromoCode As String
            Get
                Return m_PromoCode
            End Get
            Set(value As String)
                m_PromoCode = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Objects.Administration.Users))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The initializer makes the list non-Nothing when the service builds a response, so an
        ''' empty result is sent as an empty collection. The initializer does not run on a
        ''' deserialized copy, where a missing element leaves Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyPromoCategories", EmitDefaultValue:=False)>
        Private m_PolicyPromoCategories As New InsCollection(Of PolicyPromoCategory)
        Public Property PolicyPromoCategories As InsCollection(Of PolicyPromoCategory)
            Get
                Return m_PolicyPromoCategories
            End Get
            Set(value As InsCollection(Of PolicyPromoCategory))
                m_PolicyPromoCategories = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyPromoConfig.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyPromoConfig.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
End Namespace
