' Request and response data for closing a claim record. The request names the claim, a close
' reason by id and by free text, and flags for forcing, manual close and validation only. It also
' carries the claimant the call came from, a coverage issue number, a reserve anticipation and a
' set of denial fields. The response reports success and returns a reserve anticipation. The
' denial setters go through the base class SetFieldValue while the other setters assign directly,
' and the serialization callbacks keep CloseReasonDscr from being Nothing after each write and
' read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.CloseClaimRecord
    <DataContract(Name:="RequestData")>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' Every Integer and Boolean member here uses EmitDefaultValue False, so 0 and False are
        ''' not written and the receiver reads them as 0 and False; an unset flag and a flag set to
        ''' False look the same on the wire.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)> Private m_ClaimCloseReasonId As Integer
        <DataMember(Name:="CloseReasonDscr", EmitDefaultValue:=False)> Private m_CloseReasonDscr As String
        <DataMember(Name:="Force", EmitDefaultValue:=False)> Private m_Force As Boolean
        ''' <summary>
        ''' ReserveAnticipation travels both ways: the request carries one, and ResponseData has its
        ''' own member of the same type.
        ''' </summary>
        <DataMember(Name:="ReserveAnticipation", EmitDefaultValue:=False)> Private m_ReserveAnticipation As ReserveAnticipation
        <DataMember(Name:="ManualClose", EmitDefaultValue:=False)> Private m_ManualClose As Boolean
        <DataMember(Name:="CalledFromClaimantNum", EmitDefaultValue:=False)> Private m_CalledFromClaimantNum As Integer
        <DataMember(Name:="ValidateOnly", EmitDefaultValue:=False)> Private m_ValidateOnly As Boolean
        ''' <summary>
        ''' The denial fields are Protected rather than Private, so classes derived from RequestData
        ''' can reach them directly without going through SetFieldValue.
        ''' </summary>
        <DataMember(Name:="Deny", EmitDefaultValue:=False)> Protected m_Deny As Boolean
        <DataMember(Name:="ClaimDenialReasonId", EmitDefaultValue:=False)> Protected m_ClaimDenialReasonId As Integer
        <DataMember(Name:="ClaimDenialUsersId", EmitDefaultValue:=False)> Protected m_ClaimDenialUsersId As Integer
        <DataMember(Name:="ClaimDenialReasonRemarks", EmitDefaultValue:=False)> Protected m_ClaimDenialReasonRemarks As String
        <DataMember(Name:="ClaimCoverageIssueNum", EmitDefaultValue:=False)> Private m_ClaimCoverageIssueNum As Integer
#End Region

#Region "Public Properties"

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
        Public Property ClaimCloseReasonId() As Integer
            Get
                Return m_ClaimCloseReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimCloseReasonId = value
            End Set
        End Property

        ''' <summary>
        ''' The getter can return Nothing for an object built in code and never serialized; a
        ''' non-Nothing value is only guaranteed after one of the callbacks has run.
        ''' </summary>
        Public Property CloseReasonDscr() As String
            Get
                Return m_CloseReasonDscr
            End Get
            Set(ByVal value As String)
                m_CloseReasonDscr = value
            End Set
        End Property
        Public Property Force() As Boolean
            Get
                Return m_Force
            End Get
            Set(ByVal value As Boolean)
                m_Force = value
            End Set
        End Property
        Public Property ReserveAnticipation() As ReserveAnticipation
            Get
                Return m_ReserveAnticipation
            End Get
            Set(ByVal value As ReserveAnticipation)
                m_ReserveAnticipation = value
            End Set
        End Property

        Public Property ManualClose() As Boolean
            Get
                Return m_ManualClose
            End Get
            Set(ByVal value As Boolean)
                m_ManualClose = value
            End Set
        End Property

        Public Property CalledFromClaimantNum() As Integer
            Get
                Return m_CalledFromClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_CalledFromClaimantNum = value
            End Set
        End Property

        Public Property ValidateOnly() As Boolean
            Get
                Return m_ValidateOnly
            End Get
            Set(ByVal value As Boolean)
                m_ValidateOnly = value
            End Set
        End Property

        Public Property Deny() As Boolean
            Get
                Return m_Deny
            End Get
            Set(ByVal value As Boolean)
                ' Passes the field, the new value, the property name and True to SetFieldValue
                ' from the base class instead of assigning directly; how the field gets updated is
                ' decided there.
                SetFieldValue(Of Boolean)(m_Deny, value, "Deny", True)
            End Set
        End Property

        Public Property ClaimDenialReasonId() As Integer
            Get
                Return m_ClaimDenialReasonId
            End Get
            Set(ByVal value As Integer)
                ' Uses the same SetFieldValue path as Deny, with the Integer type argument and its
                ' own property name passed as text.
                SetFieldValue(Of Integer)(m_ClaimDenialReasonId, value, "ClaimDenialReasonId", True)
            End Set
        End Property

        Public Property ClaimDenialUsersId() As Integer
            Get
                Return m_ClaimDenialUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimDenialUsersId, value, "ClaimDenialUsersId", True)
            End Set
        End Property

        Public Property ClaimDenialReasonRemarks() As String
            Get
                Return m_ClaimDenialReasonRemarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimDenialReasonRemarks, value, "ClaimDenialReasonRemarks", True)
            End Set
        End Property

        Public Property ClaimCoverageIssueNum() As Integer
            Get
                Return m_ClaimCoverageIssueNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimCoverageIssueNum = value
            End Set
        End Property

#End Region

#Region " OnSerializing, OnSerialized, and OnDeserialized "

        ''' <summary>
        ''' Empty or whitespace-only text becomes Nothing so the member is left out of the message;
        ''' for example, a CloseReasonDscr of " " is not sent.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CloseReasonDscr) Then m_CloseReasonDscr = Nothing
        End Sub

        ''' <summary>
        ''' Puts String.Empty back after writing, so the sender's CloseReasonDscr is never Nothing
        ''' afterwards; a value of " " now reads as "".
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CloseReasonDscr Is Nothing Then m_CloseReasonDscr = String.Empty
        End Sub

        ''' <summary>
        ''' An absent member deserializes as Nothing; this sets CloseReasonDscr to String.Empty
        ''' instead, so readers need no null check.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CloseReasonDscr Is Nothing Then m_CloseReasonDscr = String.Empty
        End Sub

#End Region

    End Class

    <DataContract(Name:="ResponseData")>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"

        ''' <summary>
        ''' Success False is omitted and read back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="ReserveAnticipation", EmitDefaultValue:=False)> Private m_ReserveAnticipation As ReserveAnticipation
#End Region

#Region "Public Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
        Public Property ReserveAnticipation() As ReserveAnticipation
            Get
                Return m_ReserveAnticipation
            End Get
            Set(value As ReserveAnticipation)
                m_ReserveAnticipation = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="CloseClaimRecord.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CloseClaimRecord.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
