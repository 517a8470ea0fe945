Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.LoadAddFormsVersion
    ''' <summary>
    ''' The RequestData for LoadAddFormsVersion request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(AddFormsVersion))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' With EmitDefaultValue off, either Id is omitted when 0. A request that sets only one of
        ''' them sends just that one, and the other arrives as 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
        ''' <summary>
        ''' Members without Order are written alphabetically by Name after the base members, so
        ''' AddFormsVersionId precedes VersionId on the wire.
        ''' </summary>
        <DataMember(Name:="AddFormsVersionId", EmitDefaultValue:=False)> Private m_AddFormsVersionId As Integer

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

        Public Property AddFormsVersionId() As Integer
            Get
                Return m_AddFormsVersionId
            End Get
            Set(ByVal Value As Integer)
                m_AddFormsVersionId = Value
            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' The ResponseData for LoadAddFormsVersion response
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(AddFormsVersion))>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' A Nothing collection is omitted and reads back as Nothing, not an empty collection.
        ''' Callers must check for Nothing before iterating.
        ''' </summary>
        <DataMember(Name:="AddFormsVersion", EmitDefaultValue:=False)> Private m_AddFormsVersion As InsCollection(Of AddFormsVersion)

#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub
#Region "Public Properties"

        Public Property AddFormsVersion() As InsCollection(Of AddFormsVersion)
            Get
                Return m_AddFormsVersion
            End Get
            Set(ByVal Value As InsCollection(Of AddFormsVersion))
                m_AddFormsVersion = Value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' These hooks are called through their attributes. Each must stay a Sub taking one
        ''' StreamingContext, or the serializer rejects the type. Code placed here runs every time
        ''' this reply is sent or received.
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
    ''' Request for LoadAddFormsVersion 
    ''' </summary>
    <MessageContract(WrapperName:="LoadAddFormsVersion.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the LoadAddFormsVersion
    ''' </summary>
    <MessageContract(WrapperName:="LoadAddFormsVersion.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
