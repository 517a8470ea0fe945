' Data for closing one claim feature, chosen by claim control id, claimant number and feature
' number. The request adds who reported the close, flags for force, close-parent and
' validate-only, denial fields, feature and claim close reasons, a claim close description and an
' originating transaction number. The response carries the resulting Feature object. Request binds
' RequestData to the CloseFeatureRecord.Request message wrapper. The serialization callbacks keep
' ReportedBy and ClaimCloseReasonDscr from being Nothing after any write or read, and the denial
' setters go through the base class SetFieldValue.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.CloseFeatureRecord
    <DataContract(Name:="RequestData")>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' The three numbers together locate the feature; a 0 in any of them is not written and
        ''' reads back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> Private m_FeatureNum As Integer
        ''' <summary>
        ''' OnSerializingMethod drops blank text before sending, and ReportedBy reads as
        ''' String.Empty after any serialize or deserialize.
        ''' </summary>
        <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)> Private m_ReportedBy As String
        <DataMember(Name:="Force", EmitDefaultValue:=False)> Private m_Force As Boolean
        ''' <summary>
        ''' CloseParent and the other Boolean flags are omitted when False, so the receiver cannot
        ''' tell an unset flag from False.
        ''' </summary>
        <DataMember(Name:="CloseParent", EmitDefaultValue:=False)> Private m_CloseParent As Boolean
        <DataMember(Name:="ValidateOnly", EmitDefaultValue:=False)> Private m_ValidateOnly As Boolean
        ''' <summary>
        ''' These are Protected, unlike most fields here, so derived classes can read and write the
        ''' denial values without the SetFieldValue path used by the public setters.
        ''' </summary>
        <DataMember(Name:="Deny", EmitDefaultValue:=False)> Protected m_Deny As Boolean
        <DataMember(Name:="ClaimDenialReasonId", EmitDefaultValue:=False)> Protected m_ClaimDenialReasonId As Integer
        <DataMember(Name:="ClaimDenialUsersId", EmitDefaultValue:=False)> Protected m_ClaimDenialUsersId As Integer
        <DataMember(Name:="ClaimDenialReasonRemarks", EmitDefaultValue:=False)> Protected m_ClaimDenialReasonRemarks As String
        ''' <summary>
        ''' The feature close reason and the claim close reason are separate Integer members, and
        ''' each is omitted when 0.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureCloseReasonId", EmitDefaultValue:=False)> Private m_ClaimFeatureCloseReasonId As Integer
        <DataMember(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)> Private m_ClaimCloseReasonId As Integer
        <DataMember(Name:="ClaimCloseReasonDscr", EmitDefaultValue:=False)> Private m_ClaimCloseReasonDscr As String
        ''' <summary>
        ''' Protected like the denial fields, but its setter assigns directly rather than through
        ''' SetFieldValue.
        ''' </summary>
        <DataMember(Name:="OriginatingClaimTransactionNum", EmitDefaultValue:=False)> Protected m_OriginatingClaimTransactionNum As Integer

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
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property
        Public Property ReportedBy() As String
            Get
                Return m_ReportedBy
            End Get
            Set(ByVal value As String)
                m_ReportedBy = value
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
        Public Property CloseParent() As Boolean
            Get
                Return m_CloseParent
            End Get
            Set(ByVal value As Boolean)
                m_CloseParent = value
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
                ' Hands the field, the value, the property name and True to SetFieldValue from the
                ' base class; whatever that does on a change happens for Deny and the three denial
                ' details, but not for the other members.
                SetFieldValue(Of Boolean)(m_Deny, value, "Deny", True)
            End Set
        End Property

        Public Property ClaimDenialReasonId() As Integer
            Get
                Return m_ClaimDenialReasonId
            End Get
            Set(ByVal value As Integer)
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

        Public Property ClaimFeatureCloseReasonId() As Integer
            Get
                Return m_ClaimFeatureCloseReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureCloseReasonId = value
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
        Public Property ClaimCloseReasonDscr() As String
            Get
                Return m_ClaimCloseReasonDscr
            End Get
            Set(ByVal value As String)
                m_ClaimCloseReasonDscr = value
            End Set
        End Property
        Public Property OriginatingClaimTransactionNum() As Integer
            Get
                Return m_OriginatingClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                m_OriginatingClaimTransactionNum = value
            End Set
        End Property


#End Region

#Region " OnSerializing, OnSerialized, and OnDeserialized "

        ''' <summary>
        ''' A blank ReportedBy or ClaimCloseReasonDscr becomes Nothing so EmitDefaultValue False
        ''' leaves it out; for example, with ReportedBy "" and ClaimCloseReasonDscr "Closed", only
        ''' the description is written.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ReportedBy) Then m_ReportedBy = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimCloseReasonDscr) Then m_ClaimCloseReasonDscr = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing to put String.Empty back on the sender, so a ReportedBy of "   "
        ''' reads as "" once the request has been sent.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ReportedBy Is Nothing Then m_ReportedBy = String.Empty
            If m_ClaimCloseReasonDscr Is Nothing Then m_ClaimCloseReasonDscr = String.Empty
        End Sub

        ''' <summary>
        ''' Members missing from the message arrive as Nothing; both strings are set to String.Empty
        ''' so the receiving side can use them without a null check.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ReportedBy Is Nothing Then m_ReportedBy = String.Empty
            If m_ClaimCloseReasonDscr Is Nothing Then m_ClaimCloseReasonDscr = String.Empty
        End Sub

#End Region

    End Class

    <DataContract(Name:="ResponseData")>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> Private m_FeatureData As Feature.Feature

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The getter returns the field as it is, so FeatureData is Nothing when the reply carries
        ''' no feature; unlike the lazily created response members elsewhere, nothing is created on
        ''' first read.
        ''' </summary>
        Public Property FeatureData() As Feature.Feature
            Get
                Return m_FeatureData
            End Get
            Set(ByVal value As Feature.Feature)
                m_FeatureData = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="CloseFeatureRecord.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


End Namespace
