Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadBifurcatedLink

    ''' <summary>
    ''' Carries both a claim control id and a claim number.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase
        ''' <summary>
        ''' A ClaimControlId of 0 is omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' The field has no initializer, so it is Nothing until set. The hooks below send a blank
        ''' or whitespace value as absent and leave String.Empty afterwards. Even a ClaimNumber that
        ''' was never set reads "" once it has been serialized.
        ''' </summary>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns the field as is. It can be Nothing on a fresh instance but is "" after a
        ''' serialize or deserialize pass.
        ''' </summary>
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal Value As String)
                m_ClaimNumber = Value
            End Set
        End Property

        ''' <summary>
        ''' Is called before serialization happens
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'prepare for serialization
            If (String.IsNullOrWhiteSpace(m_ClaimNumber)) Then m_ClaimNumber = Nothing
        End Sub
        ''' <summary>
        ''' Is called after serialization happens
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'after serialization reset to defaults
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
        End Sub
        ''' <summary>
        ''' Is called after deserialization happens
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'after deserialization reset to defaults if needed
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
        End Sub
    End Class

    ''' <summary>
    ''' DataItem is marked Serializable as well as DataContract. The same callback attributes run
    ''' for both serializers, so the ClaimNumber handling applies to both.
    ''' </summary>
    <Serializable(), DataContract()>
    Public Class DataItem
        Inherits InsObject

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' The handling matches the request's ClaimNumber. For example, "  " is sent as absent and
        ''' becomes "" on both the sender and the receiver.
        ''' </summary>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal Value As String)
                m_ClaimNumber = Value
            End Set
        End Property

        ''' <summary>
        ''' Is called before serialization happens
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'prepare for serialization
            If (String.IsNullOrWhiteSpace(m_ClaimNumber)) Then m_ClaimNumber = Nothing
        End Sub
        ''' <summary>
        ''' Is called after serialization happens
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'after serialization reset to defaults
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
        End Sub
        ''' <summary>
        ''' Is called after deserialization happens
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'after deserialization reset to defaults if needed
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
        End Sub
    End Class

    ''' <summary>
    ''' KnownType registers DataItem with the serializer for this contract.
    ''' </summary>
    <DataContract(), KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' The field starts as Nothing and is omitted while Nothing. An empty list is still sent.
        ''' </summary>
        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)
        ''' <summary>
        ''' The getter creates an empty list on first read, so callers never get Nothing, even when
        ''' a deserialized response omitted the member. Reading it before serializing makes an empty
        ''' list go out instead of being omitted.
        ''' </summary>
        Public Property DataItems() As InsCollection(Of DataItem)
            Get
                If m_DataItems Is Nothing Then
                    m_DataItems = New InsCollection(Of DataItem)()
                End If
                Return m_DataItems
            End Get
            Set(ByVal Value As InsCollection(Of DataItem))
                m_DataItems = Value
            End Set
        End Property


        ''' <summary>
        ''' Is called before serialization happens
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'prepare for serialization
        End Sub
        ''' <summary>
        ''' Is called after serialization happens
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'after serialization reset to defaults
        End Sub
        ''' <summary>
        ''' Is called after deserialization happens
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'after deserialization reset to defaults if needed
        End Sub
    End Class

    ''' <summary>
    ''' WrapperName is the wire element name, and clients bind to it.
    ''' </summary>
    <MessageContract(WrapperName:="LoadBifurcatedLink.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadBifurcatedLink.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
