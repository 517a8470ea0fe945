Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.LoadUnderwritingVersion
    ''' <summary>
    ''' The RequestData for LoadUnderwritingVersion request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(UnderwritingVersion))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' Both Ids are dropped from the message when 0, so the service sees 0 the same as unset.
        ''' Sending only one Id leaves the other at 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
        ''' <summary>
        ''' Members without Order are serialized alphabetically by Name after the base members, so
        ''' UnderwritingVersionId is written before VersionId.
        ''' </summary>
        <DataMember(Name:="UnderwritingVersionId", EmitDefaultValue:=False)> Private m_UnderwritingVersionId As Integer

#End Region

        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                m_VersionId = Value
            End Set
        End Property

        Public Property UnderwritingVersionId() As Integer
            Get
                Return m_UnderwritingVersionId
            End Get
            Set(ByVal Value As Integer)
                m_UnderwritingVersionId = Value
            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' The ResponseData for LoadUnderwritingVersion response
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(UnderwritingVersion))>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This member goes on the wire as "UnderwritingVersion" and holds a collection. When it is
        ''' Nothing it is omitted, and the caller gets Nothing rather than an empty collection.
        ''' </summary>
        <DataMember(Name:="UnderwritingVersion", EmitDefaultValue:=False)> Private m_UnderwritingVersion As InsCollection(Of UnderwritingVersion)

#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub
#Region "Public Properties"

        ''' <summary>
        ''' The serializer reads and writes m_UnderwritingVersion directly, so logic added to this
        ''' setter does not run on deserialization.
        ''' </summary>
        Public Property UnderwritingVersion() As InsCollection(Of UnderwritingVersion)
            Get
                Return m_UnderwritingVersion
            End Get
            Set(ByVal Value As InsCollection(Of UnderwritingVersion))
                m_UnderwritingVersion = Value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' The serializer invokes these hooks by attribute. Each must keep a single
        ''' StreamingContext parameter, or the type is rejected. Anything added runs on every send
        ''' or receive of this reply.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Code to run before serialization.
        End Sub

        ' This method is invoked after serialization.
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Code to run after serialization.
        End Sub

        ' This method is invoked after deserialization.
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Code to run after deserialization.
        End Sub
    End Class

    ''' <summary>
    ''' Request for LoadUnderwritingVersion 
    ''' </summary>
    <MessageContract(WrapperName:="LoadUnderwritingVersion.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the LoadUnderwritingVersion 
    ''' </summary>
    <MessageContract(WrapperName:="LoadUnderwritingVersion.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
