' Address-verification contracts. The request sends an address plus policy, image, version and
' unit identifiers and two transaction flags; the response returns verification transmissions,
' matched addresses and two outcome flags. Address, UnitNum and both response collections create
' an empty instance the first time they are read, so callers can read or fill them without a null
' check. The serializer reads the private fields rather than the properties, so members never
' touched stay Nothing and are omitted from the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty.PitneyBowes

Namespace ThirdPartyService.VerifyAddress

    <DataContract()>
    <KnownType(GetType(Address))>
    <KnownType(GetType(IdValue))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Reading Address on a fresh object, or on one deserialized without an address, creates
        ''' and stores a new empty Address. Setting Nothing is allowed, and the next read replaces
        ''' it with a new instance.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_Address As Address
        Public Property Address() As Address
            Get
                If Me.m_Address Is Nothing Then
                    Me.m_Address = New Address
                End If
                Return Me.m_Address
            End Get
            Set(ByVal value As Address)
                Me.m_Address = value
            End Set
        End Property

        <DataMember(Name:="PolicyId", emitDefaultValue:=False)>
        Private m_PolicyId As Int32
        Public Property PolicyId As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set
                Me.m_PolicyId = Value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", emitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32
        Public Property PolicyImageNum As Int32
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set
                Me.m_PolicyImageNum = Value
            End Set
        End Property

        <DataMember(Name:="VersionId", emitDefaultValue:=False)>
        Private m_VersionId As Int32
        Public Property VersionId As Int32
            Get
                Return Me.m_VersionId
            End Get
            Set
                Me.m_VersionId = Value
            End Set
        End Property

        ''' <summary>
        ''' SystemGenerated and IsRenewalTransaction default to False, and a False flag is not
        ''' written to the message. An omitted flag and an explicit False therefore look the same to
        ''' the receiver.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", emitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean
        Public Property SystemGenerated As Boolean
            Get
                Return Me.m_SystemGenerated
            End Get
            Set
                Me.m_SystemGenerated = Value
            End Set
        End Property

        <DataMember(Name:="IsRenewalTransaction", emitDefaultValue:=False)>
        Private m_IsRenewalTransaction As Boolean
        Public Property IsRenewalTransaction As Boolean
            Get
                Return Me.m_IsRenewalTransaction
            End Get
            Set
                Me.m_IsRenewalTransaction = Value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same lazy pattern as Address: a Nothing UnitNum is replaced by a new IdValue on
        ''' read, so this getter does not return Nothing.
        ''' </summary>
        <DataMember(Name:="UnitNum", emitDefaultValue:=False)>
        Private m_UnitNum As IdValue
        Public Property UnitNum() As IdValue
            Get
                If Me.m_UnitNum Is Nothing Then
                    Me.m_UnitNum = New IdValue
                End If
                Return Me.m_UnitNum
            End Get
            Set(ByVal value As IdValue)
                Me.m_UnitNum = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(AddressVerificationTransmission))>
    <KnownType(GetType(Address))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(
            Name:="AddressVerificationTransmissions",
            EmitDefaultValue:=False)>
        Private m_AddressVerificationTransmissions As InsCollection(
            Of AddressVerificationTransmission)
        ''' <summary>
        ''' The getter fills the field on first read. The setter goes through the inherited
        ''' SetFieldValue with the property name, unlike MatchedAddresses, whose setter assigns the
        ''' field directly.
        ''' </summary>
        Public Property AddressVerificationTransmissions(
            ) As InsCollection(Of AddressVerificationTransmission)
            Get
                If Me.m_AddressVerificationTransmissions Is Nothing Then _
                Me.m_AddressVerificationTransmissions = New _
                    InsCollection(Of AddressVerificationTransmission)
                Return Me.m_AddressVerificationTransmissions
            End Get
            Set(ByVal value As InsCollection(Of AddressVerificationTransmission))
                Me.SetFieldValue(Of InsCollection(Of AddressVerificationTransmission)
                                        )(Me.m_AddressVerificationTransmissions, value, "AddressVerificationTransmissions", False)
            End Set
        End Property

        <DataMember(
            Name:="MatchedAddresses",
            EmitDefaultValue:=False)>
        Private m_MatchedAddresses As InsCollection(
            Of Address)
        Public Property MatchedAddresses(
            ) As InsCollection(Of Address)
            Get
                If Me.m_MatchedAddresses Is Nothing Then _
                Me.m_MatchedAddresses = New _
                    InsCollection(Of Address)
                Return Me.m_MatchedAddresses
            End Get
            Set(ByVal value As InsCollection(Of Address))
                Me.m_MatchedAddresses = value
            End Set
        End Property

        ''' <summary>
        ''' AttemptedVerify and ServiceFailure are separate flags, so a response can report both,
        ''' either or neither. False values are omitted and read back as False.
        ''' </summary>
        <DataMember(Name:="AttemptedVerify", emitDefaultValue:=False)>
        Private m_AttemptedVerify As Boolean
        Public Property AttemptedVerify As Boolean
            Get
                Return Me.m_AttemptedVerify
            End Get
            Set
                Me.m_AttemptedVerify = Value
            End Set
        End Property

        <DataMember(Name:="ServiceFailure", emitDefaultValue:=False)>
        Private m_ServiceFailure As Boolean
        Public Property ServiceFailure As Boolean
            Get
                Return Me.m_ServiceFailure
            End Get
            Set
                Me.m_ServiceFailure = Value
            End Set
        End Property

        ''' <summary>
        ''' These serializer callbacks have empty bodies, so serializing and deserializing this
        ''' response behaves as if they were absent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' The wrapper names give each request and response its own wrapper element name in the SOAP
    ''' body.
    ''' </summary>
    <MessageContract(WrapperName:="VerifyAddress.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="VerifyAddress.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
