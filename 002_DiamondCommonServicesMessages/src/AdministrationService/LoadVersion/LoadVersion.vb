Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Accounting
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.LoadVersion
    ''' <summary>
    ''' The RequestData for LoadVersion request
    ''' </summary>
    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' An Id of 0 is never written because EmitDefaultValue is off, so the service sees a
        ''' request for 0 the same as one with no Id. The wire name "CompanyStateLobId" is
        ''' case-sensitive.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Private m_CompanyStateLobId As Integer

#End Region

        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' The ResponseData for LoadVersion response
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Administration.Version))>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' A Nothing collection is omitted and the caller receives Nothing, not an empty
        ''' collection. An empty collection is still written, so callers must check for Nothing
        ''' before iterating.
        ''' </summary>
        <DataMember(Name:="VersionData", EmitDefaultValue:=False)> Private m_VersionData As InsCollection(Of Administration.Version)

#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub
#Region "Public Properties"

        Public Property VersionData() As InsCollection(Of Administration.Version)
            Get
                Return m_VersionData
            End Get
            Set(ByVal Value As InsCollection(Of Administration.Version))
                m_VersionData = Value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' The serializer calls these three hooks because of their attributes. Each must stay a Sub
        ''' taking one StreamingContext, or the serializer rejects the type. Any code added here
        ''' runs on every send or receive of this reply.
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
    ''' Request for LoadVersion
    ''' </summary>
    <MessageContract(WrapperName:="LoadVersion.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the LoadVersion
    ''' </summary>
    <MessageContract(WrapperName:="LoadVersion.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
