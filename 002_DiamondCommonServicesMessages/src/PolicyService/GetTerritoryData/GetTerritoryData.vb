' Requests territory data for a version id, optionally narrowed by a field name and value, and
' returns a collection of territories. The request's serialization callbacks keep blank field name
' and value strings off the wire while making sure neither is left as Nothing after writing or
' reading. Request and Response wrap the two data classes in message contracts over the shared
' bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.GetTerritoryData

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


#Region "Constructors"

#End Region

#Region "Properties"

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        ''' <summary>
        ''' Fieldname and Fieldvalue are normalized by the same callbacks below, but each one
        ''' independently.
        ''' </summary>
        <DataMember(Name:="Fieldname", EmitDefaultValue:=False)>
        Private m_Fieldname As String
        Public Property Fieldname() As String
            Get
                Return m_Fieldname
            End Get
            Set(value As String)
                m_Fieldname = value
            End Set
        End Property

        <DataMember(Name:="Fieldvalue", EmitDefaultValue:=False)>
        Private m_Fieldvalue As String
        Public Property Fieldvalue() As String
            Get
                Return m_Fieldvalue
            End Get
            Set(value As String)
                m_Fieldvalue = value
            End Set
        End Property


#End Region

#Region "Event Handlers"


#End Region

#Region "Methods"

#End Region

        ''' <summary>
        ''' Before writing, an empty or whitespace-only string becomes Nothing so EmitDefaultValue
        ''' omits it; for example Fieldname "Zone" with Fieldvalue " " sends only the Fieldname
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Fieldname) Then m_Fieldname = Nothing
            If String.IsNullOrWhiteSpace(m_Fieldvalue) Then m_Fieldvalue = Nothing
        End Sub

        ''' <summary>
        ''' After writing, Nothing turns back into an empty string, so the sender's object keeps
        ''' empty strings; original whitespace is not restored.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Fieldname Is Nothing Then m_Fieldname = String.Empty
            If m_Fieldvalue Is Nothing Then m_Fieldvalue = String.Empty
        End Sub

        ''' <summary>
        ''' An element absent from the message leaves its field Nothing; this makes it an empty
        ''' string so callers can compare without a null check.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Fieldname Is Nothing Then m_Fieldname = String.Empty
            If m_Fieldvalue Is Nothing Then m_Fieldvalue = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' The KnownType lets the serializer read Territory items inside the collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Policy.Territory))>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region "Constructors"

#End Region

#Region "Properties"

        ''' <summary>
        ''' Territories stays Nothing unless it is set or read from a message that contained it.
        ''' </summary>
        <DataMember(Name:="Territories", EmitDefaultValue:=False)>
        Private m_Territories As Objects.InsCollection(Of Diamond.Common.Objects.Policy.Territory)
        Public Property Territories() As Objects.InsCollection(Of Diamond.Common.Objects.Policy.Territory)
            Get
                Return m_Territories
            End Get
            Set(value As Objects.InsCollection(Of Diamond.Common.Objects.Policy.Territory))
                m_Territories = value
            End Set
        End Property

#End Region

#Region "Event Handlers"


#End Region

#Region "Methods"

#End Region

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="GetTerritoryData.Request")>
    Public Class Request
        Inherits Common.Services.Messages.RequestBase(Of RequestData)


#Region "Constructors"
        Public Sub New()
        End Sub
#End Region
    End Class

    <MessageContract(WrapperName:="GetTerritoryData.Response")>
    Public Class Response
        Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region
    End Class

End Namespace
