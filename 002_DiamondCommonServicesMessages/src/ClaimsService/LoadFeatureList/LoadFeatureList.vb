' Defines the WCF message contracts for loading features. RequestData names a claim control id, a
' claimant number and an IsForInitialReserve flag. ResponseData returns a collection of
' FeatureListItem, each a Feature extended with an AccessRestricted flag and its Financials,
' together with a Success flag. Request and Response wrap these in named message wrappers. Every
' member is sent only when it differs from its type default, so 0 and False are not written and
' are read back as those same defaults.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Feature
Imports System.ServiceModel

Namespace ClaimsService.LoadFeatureList

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Instance Fields "
        'Public Instance Fields Declarations

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer
        ''' <summary>
        ''' As with ClaimControlId, a ClaimantNum of 0 is left off the wire and arrives as 0.
        ''' </summary>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer
        ''' <summary>
        ''' A False value is not emitted, and a missing element also reads as False. The receiver
        ''' therefore cannot tell an explicit False from an absent flag. The field is Protected so
        ''' derived request types can set it directly.
        ''' </summary>
        <DataMember(Name:="IsForInitialReserve", EmitDefaultValue:=False)> _
        Protected m_IsForInitialReserve As Boolean
        'get Properties
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property

        Public Property IsForInitialReserve() As Boolean
            Get
                Return m_IsForInitialReserve
            End Get
            Set(ByVal Value As Boolean)
                m_IsForInitialReserve = Value
            End Set
        End Property

#End Region

    End Class

    'FeatureListItem is used by ResponseData
    <Serializable(), DataContract()> _
    Public Class FeatureListItem
        Inherits Diamond.Common.Objects.Claims.Feature.Feature
#Region " Instance Fields"
        ''' <summary>
        ''' Extends Feature with two extra serialized members. A False AccessRestricted is not
        ''' written and reads back as False.
        ''' </summary>
        <DataMember(Name:="AccessRestricted", EmitDefaultValue:=False)> _
        Protected m_AccessRestricted As Boolean

        ''' <summary>
        ''' Not lazily created, so Financials is Nothing for any item sent without one. Code that
        ''' sums or displays item financials must check for Nothing first.
        ''' </summary>
        <DataMember(Name:="Financials", EmitDefaultValue:=False)> _
        Protected m_Financials As Claims.Financials
#End Region

#Region " Properties "
        Public Property AccessRestricted() As Boolean
            Get
                Return m_AccessRestricted
            End Get
            Set(ByVal Value As Boolean)
                m_AccessRestricted = Value
            End Set
        End Property

        Public Property Financials() As Claims.Financials
            Get
                Return m_Financials
            End Get
            Set(ByVal Value As Claims.Financials)
                m_Financials = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The KnownType entry lets the serializer accept FeatureListItem elements in the collection.
    ''' The collection's wire name is "FeatureList", not the property name "FeatureCollection", so
    ''' clients must keep using that element name.
    ''' </summary>
    <DataContract(), _
     KnownType(GetType(FeatureListItem))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Instance Fields "
    'Public Instance Fields Declarations
    <DataMember(Name:="FeatureList", EmitDefaultValue:=False)> _
    Private m_FeatureCollection As InsCollection(Of FeatureListItem)

    ''' <summary>
    ''' Success = False is not written, so a failed call and a message without the element both read
    ''' as False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> _
    Protected m_Success As Boolean
#End Region

#Region " Properties "
    'Public Instance Properties Declarations
    Public Property FeatureCollection() As InsCollection(Of FeatureListItem)
      Get
        ' Returns the existing collection or, when deserialization or the caller left it Nothing,
        ' creates and stores an empty one. Callers can therefore add items or iterate without a
        ' null check.
        If Not Me.m_FeatureCollection Is Nothing Then
          Return Me.m_FeatureCollection
        Else
          Me.m_FeatureCollection = New InsCollection(Of FeatureListItem)
          Return Me.m_FeatureCollection
        End If
      End Get
      Set(ByVal Value As InsCollection(Of FeatureListItem))
        Me.m_FeatureCollection = Value
      End Set
    End Property

    Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
      Set(ByVal Value As Boolean)
        Me.m_Success = Value
      End Set
    End Property
#End Region

#Region " Serialization Callback Methods "

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub

#End Region

  End Class

  <MessageContract(WrapperName:="LoadFeatureList.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadFeatureList.Response")> _
      Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
