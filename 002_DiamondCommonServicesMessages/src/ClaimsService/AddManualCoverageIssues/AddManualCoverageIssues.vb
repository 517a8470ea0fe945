' Defines the AddManualCoverageIssues message pair: the request body sends a claim control
' identifier with a collection of ClaimCoverageIssue items, and the response body returns a
' ClaimCoverageIssue collection. The data classes serialize their private fields. The Request and
' Response message contracts wrap them through RequestBase and ResponseBase.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims


Namespace Global.Diamond.Common.Services.Messages.ClaimsService.AddManualCoverageIssues

    <DataContract, KnownType(GetType(ClaimCoverageIssue))>
    Public Class RequestData
        Inherits RequestDataBase
#Region " Type Member(s) "
        ''' <summary>
        ''' A ClaimControlId of 0 is omitted and read back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' This is initialized for requests built in code, so Issues can be filled without
        ''' assigning first. A deserialized request gets Nothing if the element was absent, since
        ''' initializers do not run then.
        ''' </summary>
        <DataMember(Name:="Issues", EmitDefaultValue:=False)>
        Private m_Issues As New InsCollection(Of ClaimCoverageIssue)
#End Region

#Region " Type Constructor(s) "
#End Region

#Region " Type Event Handler(s) "
#End Region

#Region " Type Constant(s) "
#End Region

#Region " Type Enum(s) "
#End Region

#Region " Type Method(s) "
#End Region

#Region " Object Constructor(s) "
#End Region

#Region " Object Event Handler(s) "
#End Region

#Region " Object Property(ies) "
        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' The setter allows replacing the collection, including with Nothing, in which case it is
        ''' omitted from the message.
        ''' </summary>
        Public Property Issues() As InsCollection(Of ClaimCoverageIssue)
            Get
                Return Me.m_Issues
            End Get
            Set(ByVal value As InsCollection(Of ClaimCoverageIssue))
                Me.m_Issues = value
            End Set
        End Property
#End Region


#Region " Object Method(s) "
#End Region

    End Class

    ''' <summary>
    ''' This body has no KnownType of its own; ClaimCoverageIssue is registered on the Response
    ''' message contract below instead.
    ''' </summary>
    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Type Member(s) "
        <DataMember(Name:="Issues", EmitDefaultValue:=False)>
        Private m_Issues As New InsCollection(Of ClaimCoverageIssue)
#End Region

#Region " Type Constructor(s) "
#End Region

#Region " Type Event Handler(s) "
#End Region

#Region " Type Constant(s) "
#End Region

#Region " Type Enum(s) "
#End Region

#Region " Type Method(s) "
#End Region

#Region " Object Constructor(s) "
#End Region

#Region " Object Event Handler(s) "
#End Region

#Region " Object Property(ies) "
        Public Property Issues() As InsCollection(Of ClaimCoverageIssue)
            Get
                Return Me.m_Issues
            End Get
            Set(ByVal value As InsCollection(Of ClaimCoverageIssue))
                Me.m_Issues = value
            End Set
        End Property

#End Region

#Region " Object Method(s) "
#End Region

    End Class


    <MessageContract(WrapperName:="AddManualCoverageIssues.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    ''' <summary>
    ''' Here the KnownType for ClaimCoverageIssue is attached to the message contract, whereas on
    ''' the request side it sits on RequestData.
    ''' </summary>
    <MessageContract(WrapperName:="AddManualCoverageIssues.Response"), KnownType(GetType(ClaimCoverageIssue))>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
