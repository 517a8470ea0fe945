Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.LoadRatingVersion
    ''' <summary>
    ''' The RequestData for LoadRatingVersion request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(RatingVersion))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"
        ''' <summary>
        ''' Both Ids are omitted when 0, so the service cannot tell a 0 from an Id that was never
        ''' set. Either Id may therefore arrive as 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
        ''' <summary>
        ''' No Order is given, so members are written alphabetically by Name after the base members.
        ''' RatingVersionId is written before VersionId, and renaming either can change the order.
        ''' </summary>
        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)> Private m_RatingVersionId As Integer

#End Region
#Region "Public Properties"

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                m_VersionId = Value
            End Set
        End Property

        Public Property RatingVersionId() As Integer
            Get
                Return m_RatingVersionId
            End Get
            Set(ByVal Value As Integer)
                m_RatingVersionId = Value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

    End Class
    ''' <summary>
    ''' The ResponseData for LoadRatingVersion response
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(RatingVersion))>
    Public Class ResponseData

        Inherits ResponseDataBase
#Region "Member Variables"
        ''' <summary>
        ''' A Nothing collection is left out, and the caller receives Nothing, not an empty
        ''' collection. An empty collection is still written.
        ''' </summary>
        <DataMember(Name:="RatingVersion", EmitDefaultValue:=False)> Private m_RatingVersion As InsCollection(Of RatingVersion)
#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"
        Public Property RatingVersion() As InsCollection(Of RatingVersion)
            Get
                Return m_RatingVersion
            End Get
            Set(ByVal Value As InsCollection(Of RatingVersion))
                m_RatingVersion = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' The serializer finds these hooks by attribute. Each must keep a single StreamingContext
        ''' parameter, or the type is rejected. Anything added here runs for every serialization and
        ''' deserialization of this reply.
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
    ''' Request for LoadRatingVersion 
    ''' </summary>
    <MessageContract(WrapperName:="LoadRatingVersion.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the LoadRatingVersion response
    ''' </summary>
    <MessageContract(WrapperName:="LoadRatingVersion.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
