' Holds the request and response messages for loading policy promo categories filtered by a single
' promo type. RequestData carries the promo type id together with an effective date, a
' new-business flag, and CompanyId, StateId and LobId. ResponseData returns the matching
' PolicyPromoCategory items. Each value lives in a private field tagged as a data member, which
' the serializer uses directly, while the properties just pass values through. The response
' property creates an empty collection on first read, so code that reads it never gets Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType

#Region " Message Data "

#Region " RequestData "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Load LoadPolicyPromoCategoriesFilteredByPolicyPromoType Service request data.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        ''' <summary>
        ''' With EmitDefaultValue False, a promo type id of 0 is not written and comes back as 0, so
        ''' a 0 id and a missing id cannot be told apart.
        ''' </summary>
        <DataMember(Name:="PolicyPromoTypeId", EmitDefaultValue:=False)>
        Private m_PolicyPromoTypeId As Integer
        ''' <summary>
        ''' Effective date for the transaction.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As InsDateTime


        ''' <summary>
        ''' Flag set as to whether or not this is a New Business Rate situation.
        ''' </summary>
        <DataMember(Name:="IsNewBusiness", EmitDefaultValue:=False)>
        Private m_IsNewBusiness As Boolean

        ''' <summary>
        ''' Company Id.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        ''' <summary>
        ''' State Id.
        ''' </summary>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        ''' <summary>
        ''' Lob Id.
        ''' </summary>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' Policy Promo Type Id.
        ''' </summary>
        Public Property PolicyPromoTypeId As Integer
            Get
                Return Me.m_PolicyPromoTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyPromoTypeId = Value
            End Set
        End Property
        ''' <summary>
        ''' Effective date of the transaction.
        ''' </summary>
        Public Property EffectiveDate As InsDateTime
            Get
                ' Returned as stored. If it was never set, the field holds its type's default
                ' value, which EmitDefaultValue False leaves out of the message.
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.m_EffectiveDate = Value
            End Set
        End Property

        ''' <summary>
        ''' Flag set as to whether or not this is a New Business Rate situation.
        ''' </summary>
        Public Property IsNewBusiness As Boolean
            Get
                ' False is the default and is omitted on send, so only a True flag travels in the
                ' message.
                Return Me.m_IsNewBusiness
            End Get
            Set(ByVal Value As Boolean)
                Me.m_IsNewBusiness = Value
            End Set
        End Property

        ''' <summary>
        ''' Company Id.
        ''' </summary>
        Public Property CompanyId As Integer
            Get
                ' Like the other integer ids here, a CompanyId of 0 is omitted and reads back as
                ' 0.
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_CompanyId = Value
            End Set
        End Property

        ''' <summary>
        ''' State Id.
        ''' </summary>
        Public Property StateId As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal Value As Integer)
                Me.m_StateId = Value
            End Set
        End Property

        ''' <summary>
        ''' Lob Id.
        ''' </summary>
        Public Property LobId As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal Value As Integer)
                Me.m_LobId = Value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region " ResponseData "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadPolicyPromoCategoriesFilteredByPolicyPromoType service response data.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract(), KnownType(GetType(PolicyPromoCategory))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' The KnownType on the class lets the serializer accept PolicyPromoCategory items in this
        ''' collection. If the field is Nothing, it is omitted.
        ''' </summary>
        <DataMember(Name:="PolicyPromoCategories", EmitDefaultValue:=False)>
        Private m_PolicyPromoCategories As InsCollection(Of PolicyPromoCategory)

#End Region

#Region " Properties "

        Public Property PolicyPromoCategories As InsCollection(Of PolicyPromoCategory)
            Get
                ' Lazy creation: the first read of a Nothing field stores a new empty collection.
                ' Later reads return that same instance, so Add calls land in the field that gets
                ' serialized.
                If (Me.m_PolicyPromoCategories Is Nothing) Then
                    Me.m_PolicyPromoCategories = New InsCollection(Of PolicyPromoCategory)
                End If
                Return Me.m_PolicyPromoCategories
            End Get
            Set(ByVal Value As InsCollection(Of PolicyPromoCategory))
                ' Setting Nothing is allowed; the next read replaces it with a fresh empty
                ' collection.
                Me.m_PolicyPromoCategories = Value
            End Set
        End Property

#End Region

#Region " Data Serialization "

        ''' <summary>
        ''' Called before the fields are written, and empty, so a Nothing collection is not swapped
        ''' for an empty one and is simply omitted.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Runs after reading and is empty, so a missing collection stays Nothing in the field
        ''' until the getter is read.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

#End Region

#End Region

#Region " Request / Response "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadPolicyPromoCategoriesFilteredByPolicyPromoType request.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadPolicyPromoCategoriesFilteredByPolicyPromoType response.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
