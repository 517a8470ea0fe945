' Declares the DenyFeature messages. RequestData locates a feature by claim control id, claimant
' number and feature number, and adds a coverage issue number. It also carries a denial reason id,
' a denial users id, remarks and two flags, FromClaimDenial and NewFeature. The five denial
' members are Protected and set through the inherited SetFieldValue helper, while the four
' locating numbers are Private fields with direct setters. Serialization callbacks drop blank
' remarks from the message and leave the field as an empty string after writing or reading.
' ResponseData returns a Success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.DenyFeature
    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region " Member Declarations "

        ''' <summary>
        ''' The four locating numbers are omitted at 0. A request that leaves FeatureNum at 0 sends
        ''' only the other keys, and the service reads FeatureNum as 0.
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
        ''' Protected, like the other denial members, so a derived class can change it without
        ''' passing through SetFieldValue.
        ''' </summary>
        <DataMember(Name:="ClaimDenialReasonId", EmitDefaultValue:=False)> _
        Protected m_ClaimDenialReasonId As Integer

        <DataMember(Name:="ClaimDenialUsersId", EmitDefaultValue:=False)> _
        Protected m_ClaimDenialUsersId As Integer

        <DataMember(Name:="ClaimDenialReasonRemarks", EmitDefaultValue:=False)> _
        Protected m_ClaimDenialReasonRemarks As String

        <DataMember(Name:="FromClaimDenial", EmitDefaultValue:=False)> _
        Protected m_FromClaimDenial As Boolean

        ''' <summary>
        ''' False is not sent, so a missing NewFeature or FromClaimDenial reads as False on the
        ''' receiving side.
        ''' </summary>
        <DataMember(Name:="NewFeature", EmitDefaultValue:=False)> _
        Protected m_NewFeature As Boolean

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

        Public Property ClaimDenialReasonId() As Integer
            Get
                Return m_ClaimDenialReasonId
            End Get
            Set(Value As Integer)
                ' The setter goes through the inherited SetFieldValue with the member's name and
                ' True instead of direct assignment. A denial member added here would need the
                ' same call to be handled like its neighbours.
                SetFieldValue(m_ClaimDenialReasonId, Value, "ClaimDenialReasonId", True)
            End Set
        End Property

        Public Property ClaimDenialUsersId() As Integer
            Get
                Return m_ClaimDenialUsersId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClaimDenialUsersId, Value, "ClaimDenialUsersId", True)
            End Set
        End Property

        Public Property ClaimDenialReasonRemarks() As String
            Get
                Return m_ClaimDenialReasonRemarks
            End Get
            Set(Value As String)
                SetFieldValue(m_ClaimDenialReasonRemarks, Value, "ClaimDenialReasonRemarks", True)
            End Set
        End Property

        Public Property FromClaimDenial() As Boolean
            Get
                Return m_FromClaimDenial
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_FromClaimDenial, Value, "FromClaimDenial", True)
            End Set
        End Property

        Public Property NewFeature() As Boolean
            Get
                Return m_NewFeature
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_NewFeature, Value, "NewFeature", True)
            End Set
        End Property


        ''' <summary>
        ''' This is called before writing. Remarks that are Nothing, empty or whitespace-only, such
        ''' as "  ", are set to Nothing, and EmitDefaultValue then leaves the
        ''' ClaimDenialReasonRemarks element out.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClaimDenialReasonRemarks) Then
                m_ClaimDenialReasonRemarks = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This is called after writing, and a Nothing field becomes String.Empty again.
        ''' Whitespace-only remarks such as "  " therefore end as an empty string on the sending
        ''' object rather than being restored.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClaimDenialReasonRemarks Is Nothing Then
                m_ClaimDenialReasonRemarks = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' This is called after reading. When the message had no remarks element the field is still
        ''' Nothing, because the serializer runs no constructor or initializer. Setting String.Empty
        ''' here means the property never returns Nothing for a received request.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ClaimDenialReasonRemarks Is Nothing Then
                m_ClaimDenialReasonRemarks = String.Empty
            End If
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' KnownType allows ClaimCoverageIssue instances to be serialized in this response's graph
    ''' where a more general type is declared.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(ClaimCoverageIssue))> _
    Public Class ResponseData
        Inherits Services.Messages.ResponseDataBase


#Region "Member Declarations"

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

#End Region
#Region " Properties "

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


    ''' <summary>
    ''' The wrapper name fixes the message body element for this operation, so client and service
    ''' must use the same string.
    ''' </summary>
    <MessageContract(WrapperName:="DenyFeature.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DenyFeature.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
