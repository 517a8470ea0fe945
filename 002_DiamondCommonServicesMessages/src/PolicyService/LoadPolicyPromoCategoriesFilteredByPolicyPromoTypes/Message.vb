' Defines the request and response messages for loading policy promo categories filtered by a list
' of promo type ids. RequestData carries that list plus an effective date, a new-business flag,
' and CompanyId, StateId and LobId. ResponseData returns PolicyPromoCategory items in an
' InsCollection. The serializer works on the private fields, and the response getter creates an
' empty collection on first read.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes

#Region " Message Data "

#Region " RequestData "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes request data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        ''' <summary>
        ''' The list is sent as stored. When it is Nothing it is omitted, while an empty list is
        ''' still written, so the receiver can tell no list from an empty list.
        ''' </summary>
        <DataMember(Name:="PolicyPromoTypes", EmitDefaultValue:=False)>
        Private m_PolicyPromoTypes As List(Of Integer)
        ''' <summary>
        ''' Omitted when it holds its type's default value.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As InsDateTime
        ''' <summary>
        ''' False is the default and is not written; only True travels.
        ''' </summary>
        <DataMember(Name:="IsNewBusiness", EmitDefaultValue:=False)>
        Private m_IsNewBusiness As Boolean
        ''' <summary>
        ''' CompanyId, StateId and LobId each drop out of the message when 0 and read back as 0.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer
#End Region

#Region " Properties "

        ''' <summary>
        ''' Returns and stores the list reference itself. Later changes the caller makes to the list
        ''' it passed in are seen here and in what gets serialized.
        ''' </summary>
        Public Property PolicyPromoTypes() As List(Of Integer)
            Get
                Return Me.m_PolicyPromoTypes
            End Get
            Set(ByVal Value As List(Of Integer))
                Me.m_PolicyPromoTypes = Value
            End Set
        End Property
        Public Property EffectiveDate As InsDateTime
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.m_EffectiveDate = Value
            End Set
        End Property

        Public Property IsNewBusiness As Boolean
            Get
                Return Me.m_IsNewBusiness
            End Get
            Set(ByVal Value As Boolean)
                Me.m_IsNewBusiness = Value
            End Set
        End Property
        Public Property CompanyId As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_CompanyId = Value
            End Set
        End Property
        Public Property StateId As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal Value As Integer)
                Me.m_StateId = Value
            End Set
        End Property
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
    ''' LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes response data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract(), KnownType(GetType(PolicyPromoCategory))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' Left out of the message when Nothing. The KnownType on the class names
        ''' PolicyPromoCategory for the serializer.
        ''' </summary>
        <DataMember(Name:="PolicyPromoCategories", EmitDefaultValue:=False)>
        Private m_PolicyPromoCategories As InsCollection(Of PolicyPromoCategory)

#End Region

#Region " Properties "

        Public Property PolicyPromoCategories As InsCollection(Of PolicyPromoCategory)
            Get
                ' The first read of a Nothing field stores a new empty collection. Callers can
                ' then Add without a null check, and the additions end up in the serialized field.
                If (Me.m_PolicyPromoCategories Is Nothing) Then
                    Me.m_PolicyPromoCategories = New InsCollection(Of PolicyPromoCategory)
                End If
                Return Me.m_PolicyPromoCategories
            End Get
            Set(ByVal Value As InsCollection(Of PolicyPromoCategory))
                ' A Nothing set here is replaced by an empty collection on the next read.
                Me.m_PolicyPromoCategories = Value
            End Set
        End Property

#End Region

#Region " Data Serialization "

        ''' <summary>
        ''' Empty hook before writing. The field is not filled in here, so an untouched collection
        ''' is omitted.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Empty hook after reading. A missing collection stays Nothing in the field until the
        ''' getter creates one.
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
    ''' LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes request
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes response
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
