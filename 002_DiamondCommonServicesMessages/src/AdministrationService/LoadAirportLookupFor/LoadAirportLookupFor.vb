' Defines the messages for loading airport lookup records filtered by one named field and its
' value, scoped to a policy id and policy image number. RequestData's serialization callbacks keep
' blank text filters off the wire and replace them with String.Empty once serialization or
' deserialization finishes. ResponseData returns the matching AirportLookup collection. Request
' and Response bind the payloads to the generic bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadAirportLookupFor

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Field", EmitDefaultValue:=False)>
        Private m_Field As String
        Public Property Field As String
            Get
                Return Me.m_Field
            End Get
            Set(value As String)
                Me.m_Field = value
            End Set
        End Property

        <DataMember(Name:="FieldValue", EmitDefaultValue:=False)>
        Private m_FieldValue As String
        Public Property FieldValue As String
            Get
                Return Me.m_FieldValue
            End Get
            Set(value As String)
                Me.m_FieldValue = value
            End Set
        End Property

        ''' <summary>
        ''' Zero ids are the Int64 default, so they are left out of the message and read back as 0.
        ''' </summary>
        <DataMember(Name:="policy_id", EmitDefaultValue:=False)>
        Private m_policy_id As Int64
        Public Property policy_id As Int64
            Get
                Return Me.m_policy_id
            End Get
            Set(value As Int64)
                Me.m_policy_id = value
            End Set
        End Property

        <DataMember(Name:="policyimage_num", EmitDefaultValue:=False)>
        Private m_policyimage_num As Int64
        Public Property policyimage_num As Int64
            Get
                Return Me.m_policyimage_num
            End Get
            Set(value As Int64)
                Me.m_policyimage_num = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing. A Nothing, empty or whitespace-only Field or FieldValue is set to
        ''' Nothing so EmitDefaultValue omits it.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Field) Then Me.m_Field = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FieldValue) Then Me.m_FieldValue = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing. For example, Field = " " is sent as no element and
        ''' becomes "" on the sender, not " ".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_Field Is Nothing Then Me.m_Field = String.Empty
            If Me.m_FieldValue Is Nothing Then Me.m_FieldValue = String.Empty
        End Sub

        ''' <summary>
        ''' Replaces Nothing left by a missing element with String.Empty, so the receiver reads both
        ''' filters as strings.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_Field Is Nothing Then Me.m_Field = String.Empty
            If Me.m_FieldValue Is Nothing Then Me.m_FieldValue = String.Empty
        End Sub

    End Class

    <DataContract()> _
    <KnownType(GetType(Objects.Policy.AirportLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AirportLookupFor", EmitDefaultValue:=False)>
        Private m_AirportLookupFor As InsCollection(Of Objects.Policy.AirportLookup)
        ''' <summary>
        ''' Returned as stored with no lazy creation, so it is Nothing when no collection was set or
        ''' received.
        ''' </summary>
        Public Property AirportLookupFor As InsCollection(Of Objects.Policy.AirportLookup)
            Get
                Return Me.m_AirportLookupFor
            End Get
            Set(value As InsCollection(Of Objects.Policy.AirportLookup))
                Me.m_AirportLookupFor = value
            End Set
        End Property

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

    <MessageContract(WrapperName:="LoadAirportLookupFor.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAirportLookupFor.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
