' Messages for loading policy promo types. The request has no members beyond RequestDataBase, and
' the response returns the types as an InsCollection of PolicyPromoType.
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Namespace AdministrationService
Namespace LoadPolicyPromoTypes

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(PolicyPromoType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Starts as an empty collection when created in code, so a service that adds nothing still
        ''' sends an empty list rather than omitting the element. Deserialization does not run this
        ''' initializer.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyPromoTypes", EmitDefaultValue:=False)>
        Private m_PolicyPromoTypes As New InsCollection(Of PolicyPromoType)

        Public Property PolicyPromoTypes As InsCollection(Of PolicyPromoType)
            Get
                Return m_PolicyPromoTypes
            End Get
            Set(value As InsCollection(Of PolicyPromoType))
                m_PolicyPromoTypes = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyPromoTypes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyPromoTypes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
End Namespace
