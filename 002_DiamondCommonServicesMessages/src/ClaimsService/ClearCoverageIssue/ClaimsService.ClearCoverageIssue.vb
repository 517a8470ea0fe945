' Declares the ClearCoverageIssue messages. RequestData locates a coverage issue by claim control
' id, claimant number, feature number and coverage issue number, and adds a note id. ResponseData
' returns the coverage issue object together with a Success flag. Every member is declared to skip
' its default value on the wire.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.ClearCoverageIssue

    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region " Member Declarations "

        ''' <summary>
        ''' This key, ClaimantNum, FeatureNum and ClaimCoverageIssueNum are each dropped from the
        ''' message at 0. For example, a request with FeatureNum 0 carries only the other keys, and
        ''' the service reads FeatureNum as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
        Private m_FeatureNum As Integer

        <DataMember(Name:="ClaimCoverageIssueNum", EmitDefaultValue:=False)> _
        Private m_ClaimCoverageIssueNum As Integer

        ''' <summary>
        ''' A NoteId of 0 is not sent, so a receiver cannot tell it apart from a request that never
        ''' set a note id.
        ''' </summary>
        <DataMember(Name:="NoteId", EmitDefaultValue:=False)> _
        Private m_NoteId As Integer

#End Region
#Region " Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(Value As Integer)
                m_FeatureNum = Value
            End Set
        End Property

        Public Property ClaimCoverageIssueNum() As Integer
            Get
                Return m_ClaimCoverageIssueNum
            End Get
            Set(Value As Integer)
                m_ClaimCoverageIssueNum = Value
            End Set
        End Property

        Public Property NoteId() As Integer
            Get
                Return m_NoteId
            End Get
            Set(Value As Integer)
                m_NoteId = Value
            End Set
        End Property

#End Region
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits Services.Messages.ResponseDataBase


#Region "Member Declarations"
        ''' <summary>
        ''' Nothing is omitted, so a response without an issue object arrives with CoverageIssue as
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="CoverageIssue", EmitDefaultValue:=False)> _
        Private m_CoverageIssue As Diamond.Common.Objects.Claims.ClaimCoverageIssue

        ''' <summary>
        ''' False is not sent, and a missing Success member reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
#End Region
#Region " Properties "

        Public Property CoverageIssue() As Diamond.Common.Objects.Claims.ClaimCoverageIssue
            Get
                Return m_CoverageIssue
            End Get
            Set(Value As Diamond.Common.Objects.Claims.ClaimCoverageIssue)
                m_CoverageIssue = Value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(Value As Boolean)
                m_Success = Value
            End Set
        End Property

#End Region
    End Class
    <MessageContract(WrapperName:="ClearCoverageIssue.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ClearCoverageIssue.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
