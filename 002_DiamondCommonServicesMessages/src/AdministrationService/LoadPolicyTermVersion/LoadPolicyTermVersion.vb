Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.LoadPolicyTermVersion
    ''' <summary>
    ''' The RequestData for LoadPolicyTermVersion request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(PolicyTermVersion))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"
        ''' <summary>
        ''' An Id of 0 is not emitted, so a request for 0 and a request with no Id arrive the same.
        ''' The KnownType on this class does not affect this Integer member.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer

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

#End Region
        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

    End Class
    ''' <summary>
    ''' The ResponseData for LoadPolicyTermVersion response
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(PolicyTerm))>
    Public Class ResponseData

        Inherits ResponseDataBase
#Region "Member Variables"
        ''' <summary>
        ''' This reply returns a collection of PolicyTerm under the name "PolicyTerm". A Nothing
        ''' collection is omitted and reads back as Nothing, not empty.
        ''' </summary>
        <DataMember(Name:="PolicyTerm", EmitDefaultValue:=False)> Private m_PolicyTerm As InsCollection(Of PolicyTerm)
#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"
        Public Property PolicyTerm() As InsCollection(Of PolicyTerm)
            Get
                Return m_PolicyTerm
            End Get
            Set(ByVal Value As InsCollection(Of PolicyTerm))
                m_PolicyTerm = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' The serializer calls these hooks because of their attributes. Each must stay a Sub
        ''' taking one StreamingContext, or the type is rejected. Anything added runs on every send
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
    ''' Request for LoadPolicyTermVersion 
    ''' </summary>
    <MessageContract(WrapperName:="LoadPolicyTermVersion.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the LoadPolicyTermVersion response 
    ''' </summary>
    <MessageContract(WrapperName:="LoadPolicyTermVersion.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
