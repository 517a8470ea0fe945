Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.LoadAvailablePolicyTerm
    ''' <summary>
    ''' The RequestData for LoadAvailablePolicyTerm request
    ''' </summary>
    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' An Id of 0 is not written because EmitDefaultValue is off, so requesting 0 is
        ''' indistinguishable from sending no Id. The wire name "VersionID" is case-sensitive and
        ''' differs from "VersionId" in the other loads.
        ''' </summary>
        <DataMember(Name:="VersionID", EmitDefaultValue:=False)> Private m_VersionID As Integer

#End Region

        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"

        Public Property VersionID() As Integer
            Get
                Return m_VersionID
            End Get
            Set(ByVal Value As Integer)
                m_VersionID = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The ResponseData for LoadAvailablePolicyTerm response
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(PolicyTerm))>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' When the service leaves this Nothing, the member is omitted and the caller receives
        ''' Nothing. An empty collection still goes over the wire as an empty element.
        ''' </summary>
        <DataMember(Name:="AvailablePolicyTerm", EmitDefaultValue:=False)> Private m_AvailablePolicyTerm As InsCollection(Of PolicyTerm)

#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub
#Region "Public Properties"

        Public Property AvailablePolicyTerm() As InsCollection(Of PolicyTerm)
            Get
                Return m_AvailablePolicyTerm
            End Get
            Set(ByVal Value As InsCollection(Of PolicyTerm))
                m_AvailablePolicyTerm = Value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' The serializer calls these hooks because of their attributes. Keep each one a Sub taking
        ''' a single StreamingContext, or the serializer rejects the type. Any code placed here runs
        ''' on every serialization or deserialization of this reply.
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
    ''' Request for LoadAvailablePolicyTerm 
    ''' </summary>
    <MessageContract(WrapperName:="LoadAvailablePolicyTerm.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the LoadAvailablePolicyTerm 
    ''' </summary>
    <MessageContract(WrapperName:="LoadAvailablePolicyTerm.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
