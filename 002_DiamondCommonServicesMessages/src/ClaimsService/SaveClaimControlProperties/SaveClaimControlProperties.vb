' Sends a claim control's properties to be saved, with the number of the property being edited and
' a flag for a call from FNOL. The reply returns a success flag and a property collection.
' ClaimControlProperty is registered as a known type on both data classes, so the serializer can
' read collection items in either direction. Each data class carries serialization hooks whose
' bodies are empty.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.SaveClaimControlProperties
    <DataContract()>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlProperty))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted when 0, and the reader then sees 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set
                Me.m_ClaimControlId = Value
            End Set
        End Property
        ''' <summary>
        ''' Nothing by default, since no constructor or getter creates it. An unset collection is
        ''' omitted and arrives as Nothing, which a handler must check before looping.
        ''' </summary>
        <DataMember(Name:="ClaimControlProperties", EmitDefaultValue:=False)>
        Private m_ClaimControlProperties As Objects.InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty)
        Public Property ClaimControlProperties() As Objects.InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty)
            Get
                Return Me.m_ClaimControlProperties
            End Get
            Set
                Me.m_ClaimControlProperties = Value
            End Set
        End Property

        ''' <summary>
        ''' Like the other Integer members, 0 is not sent and reads back as 0, so a property
        ''' numbered 0 cannot be told apart from none.
        ''' </summary>
        <DataMember(Name:="EditingClaimControlPropertyNum", EmitDefaultValue:=False)>
        Private m_EditingClaimControlPropertyNum As Integer
        Public Property EditingClaimControlPropertyNum() As Integer
            Get
                Return Me.m_EditingClaimControlPropertyNum
            End Get
            Set
                Me.m_EditingClaimControlPropertyNum = Value
            End Set
        End Property

        ''' <summary>
        ''' Sent only when True, and a missing element deserializes to False.
        ''' </summary>
        <DataMember(Name:="CalledFromFNOL", EmitDefaultValue:=False)>
        Private m_CalledFromFNOL As Boolean
        Public Property CalledFromFNOL() As Boolean
            Get
                Return Me.m_CalledFromFNOL
            End Get
            Set
                Me.m_CalledFromFNOL = Value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlProperty))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False flag is dropped from the message and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = Value
            End Set
        End Property

        ''' <summary>
        ''' Also starts as Nothing with no initializer. If the handler leaves it unset, the element
        ''' is omitted and the caller receives Nothing, not an empty list.
        ''' </summary>
        <DataMember(Name:="ClaimControlProperties", EmitDefaultValue:=False)>
        Private m_ClaimControlProperties As Objects.InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty)
        Public Property ClaimControlProperties() As Objects.InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty)
            Get
                Return Me.m_ClaimControlProperties
            End Get
            Set
                Me.m_ClaimControlProperties = Value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="SaveClaimControlProperties.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveClaimControlProperties.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
