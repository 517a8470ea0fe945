' Carries one address verification request and its result. The caller fills the inputs:
' AddressTypeId, LobCategoryId, the policy, image and version identifiers, the state abbreviation,
' the risk added date and whether a default highrise may be used. The result side holds the match
' type, a message, any geocode error text and the matched VerifiedAddress entries. Addresses is
' the child this type registers, through a Children map built on first use and layered on the base
' map. The serialization callbacks clear empty strings and an empty risk date before a write and
' restore them afterwards, the same pattern VerifiedAddress uses.
Imports System.Runtime.Serialization
Namespace Objects.AddressVerification
    ''' <summary>
    ''' Used to match the criteria
    ''' </summary>
    <Serializable(), DataContract([Namespace]:=Diamond.Common.Objects.SerializationNameSpace), KnownType(GetType(Diamond.Common.Objects.AddressVerification.VerifiedAddress))>
    Public Class VerifiedAddressCriteria
        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' With EmitDefaultValue:=False, an Int32 of 0 and a Boolean of False are left out of the
        ''' payload and read back as the same default. On the wire, 0 therefore cannot be told apart
        ''' from a value that was never set, and this holds for each numeric and Boolean member in
        ''' this region.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="MatchType")> _
        Protected m_MatchType As Int32

        <DataMember(EmitDefaultValue:=False, Name:="Message")> _
        Protected m_Message As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="AllowDefaultHighrise")> _
        Protected m_AllowDefaultHighrise As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="AddressTypeId")> _
        Protected m_AddressTypeId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="RiskAddedDate")> _
        Protected m_RiskAddedDate As Diamond.Common.Objects.InsDateTime

        <DataMember(EmitDefaultValue:=False, Name:="GeocodeErrorMessage")> _
        Protected m_GeocodeErrorMessage As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="LobCategoryId")> _
        Protected m_LobCategoryId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")> _
        Protected m_PolicyId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")> _
        Protected m_PolicyImageNum As Int32

        <DataMember(EmitDefaultValue:=False, Name:="VersionId")> _
        Protected m_VersionId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="StateAbbreviation")> _
        Protected m_StateAbbreviation As String = String.Empty

#End Region

#Region "Properties"

        ''' <summary>
        ''' The match type of the collection of addresses (Exact, State, City)
        ''' </summary>
        Public Property MatchType() As Int32
            Get
                Return m_MatchType
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_MatchType, Value, NameOf(MatchType))
            End Set
        End Property

        ''' <summary>
        ''' The search result message
        ''' </summary>
        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Message, Value, NameOf(Message))
            End Set
        End Property

        ''' <summary>
        ''' If the default highrise is used
        ''' </summary>
        Public Property AllowDefaultHighrise() As Boolean
            Get
                Return m_AllowDefaultHighrise
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_AllowDefaultHighrise, Value, NameOf(AllowDefaultHighrise))
            End Set
        End Property

        ''' <summary>
        ''' A collection of verified addresses
        ''' </summary>
        Public Shadows Property Addresses() As InsCollection(Of VerifiedAddress)
            Get
                ' Shadows hides any base member named Addresses only for code typed as
                ' VerifiedAddressCriteria; code holding the object as a base type reaches the base
                ' member instead. The getter creates and keeps an empty collection on first read,
                ' so it never returns Nothing.
                If (m_Addresses Is Nothing) Then
                    m_Addresses = New InsCollection(Of VerifiedAddress)
                End If
                Return m_Addresses
            End Get
            Set(ByVal Value As InsCollection(Of VerifiedAddress))
                ' Setting Nothing stores Nothing, but the getter replaces it with a new empty
                ' collection on the next read. The setter lambda registered in Children also goes
                ' through this property.
                SetFieldValue(m_Addresses, Value, NameOf(Addresses), False)
            End Set
        End Property

        ''' <summary>
        ''' Map to the insurable object type being passed to the Address verificaiton service
        ''' </summary>
        Public Property AddressTypeId() As Int32
            Get
                Return m_AddressTypeId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AddressTypeId, Value, NameOf(AddressTypeId))
            End Set
        End Property

        Public Property RiskAddedDate() As Diamond.Common.Objects.InsDateTime
            Get
                Return m_RiskAddedDate
            End Get
            Set(ByVal Value As Diamond.Common.Objects.InsDateTime)
                SetFieldValue(m_RiskAddedDate, Value, NameOf(RiskAddedDate))
            End Set
        End Property

        Public Property GeocodeErrorMessage() As String
            Get
                Return m_GeocodeErrorMessage
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_GeocodeErrorMessage, Value, NameOf(GeocodeErrorMessage))
            End Set
        End Property

        Public Property LobCategoryId() As Int32
            Get
                Return m_LobCategoryId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_LobCategoryId, Value, NameOf(LobCategoryId))
            End Set
        End Property

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_PolicyId, Value, NameOf(PolicyId))
            End Set
        End Property

        Public Property PolicyImageNum() As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_PolicyImageNum, Value, NameOf(PolicyImageNum))
            End Set
        End Property

        Public Property VersionId() As Int32
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_VersionId, Value, NameOf(VersionId))
            End Set
        End Property

        Public Property StateAbbreviation() As String
            Get
                Return m_StateAbbreviation
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_StateAbbreviation, Value, NameOf(StateAbbreviation))
            End Set
        End Property

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Child access "

        ''' <summary>
        ''' NonSerialized keeps the cached map out of binary serialization. A deserialized instance
        ''' starts with Nothing here and builds the map again on first access to Children.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of VerifiedAddressCriteria)
        <DataMember(Name:="Addresses", EmitDefaultValue:=False)>
        Private m_Addresses As InsCollection(Of VerifiedAddress)

        ''' <summary>
        ''' Built once and then cached. It passes MyBase.Children to the new map and registers
        ''' Addresses under its property name with a getter lambda and a setter lambda, so generic
        ''' code can read or replace the collection by name without knowing this type. The getter
        ''' lambda goes through the Addresses property, so reading the child through this map also
        ''' creates the empty collection.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of VerifiedAddressCriteria)(MyBase.Children)
                    With m_Children
                        .Add(Of InsCollection(Of VerifiedAddress))(NameOf(Addresses), Function(x) x.Addresses, Sub(x, y) x.Addresses = y)

                    End With
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " ISerializable & serialization support "

        ''' <summary>
        ''' Blank message, geocode error and state texts become Nothing so they are omitted, and an
        ''' empty risk date is moved to its Nothing state for the same reason. Whitespace-only text
        ''' counts as blank, so "  " comes back as "" after the write.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_Message)) Then
                m_Message = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_GeocodeErrorMessage)) Then
                m_GeocodeErrorMessage = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_StateAbbreviation)) Then
                m_StateAbbreviation = Nothing
            End If

            If (m_RiskAddedDate.IsEmpty) Then
                m_RiskAddedDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Undoes the blanking step after a write. The date goes back from its Nothing state to
        ''' empty, so RiskAddedDate has the same form before and after serializing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If (m_Message Is Nothing) Then m_Message = String.Empty
            If (m_GeocodeErrorMessage Is Nothing) Then m_GeocodeErrorMessage = String.Empty
            If (m_StateAbbreviation Is Nothing) Then m_StateAbbreviation = String.Empty
            If (m_RiskAddedDate.IsNothing) Then m_RiskAddedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Deserialization does not run field initializers, so members the payload omitted get
        ''' their empty defaults here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If (m_Message Is Nothing) Then m_Message = String.Empty
            If (m_GeocodeErrorMessage Is Nothing) Then m_GeocodeErrorMessage = String.Empty
            If (m_StateAbbreviation Is Nothing) Then m_StateAbbreviation = String.Empty
            If (m_RiskAddedDate.IsNothing) Then m_RiskAddedDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
