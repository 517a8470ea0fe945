' Declares the DenyClaim messages. RequestData identifies the claim control and coverage issue and
' carries a denial reason id, a denial users id, free-text remarks and a FromFeatureDenial flag.
' The four denial members are Protected and are assigned through the inherited SetFieldValue
' helper. Three serialization callbacks keep blank remarks off the wire and leave the field as an
' empty string, not Nothing, after each serialize or deserialize. ResponseData returns only a
' Success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.DenyClaim
    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region " Member Declarations "

        ''' <summary>
        ''' ClaimControlId and ClaimCoverageIssueNum are plain Private fields with direct setters.
        ''' Each is omitted from the message at 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimCoverageIssueNum", EmitDefaultValue:=False)> _
        Private m_ClaimCoverageIssueNum As Integer

        ''' <summary>
        ''' This field is declared Protected, unlike the two ids above, so a derived class can read
        ''' or write it directly without going through the property setter.
        ''' </summary>
        <DataMember(Name:="ClaimDenialReasonId", EmitDefaultValue:=False)> _
        Protected m_ClaimDenialReasonId As Integer

        <DataMember(Name:="ClaimDenialUsersId", EmitDefaultValue:=False)> _
        Protected m_ClaimDenialUsersId As Integer

        <DataMember(Name:="ClaimDenialReasonRemarks", EmitDefaultValue:=False)> _
        Protected m_ClaimDenialReasonRemarks As String

        <DataMember(Name:="FromFeatureDenial", EmitDefaultValue:=False)> _
        Protected m_FromFeatureDenial As Boolean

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
                ' The setter is routed through the inherited SetFieldValue with the property name
                ' and True rather than assigned directly. Whatever that helper does on assignment
                ' therefore applies to the four denial members, but not to ClaimControlId or
                ' ClaimCoverageIssueNum.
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

        Public Property FromFeatureDenial() As Boolean
            Get
                Return m_FromFeatureDenial
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_FromFeatureDenial, Value, "FromFeatureDenial", True)
            End Set
        End Property

        ''' <summary>
        ''' This runs just before the serializer reads the fields. Remarks that are Nothing, empty
        ''' or whitespace-only become Nothing, so EmitDefaultValue drops the member. For example,
        ''' remarks of "   " send no ClaimDenialReasonRemarks element at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClaimDenialReasonRemarks) Then
                m_ClaimDenialReasonRemarks = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This runs after the message is written and turns Nothing back into String.Empty, so the
        ''' sender's object ends with an empty string. A whitespace value such as "   " is not
        ''' restored and stays empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClaimDenialReasonRemarks Is Nothing Then
                m_ClaimDenialReasonRemarks = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A message without the remarks member leaves the field Nothing, because the serializer
        ''' runs no constructor or initializer. Setting String.Empty here means the property never
        ''' returns Nothing for a received request.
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
    ''' KnownType lets a ClaimCoverageIssue instance appear in this response's serialized object
    ''' graph where a more general type is declared.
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
    <MessageContract(WrapperName:="DenyClaim.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DenyClaim.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class
End Namespace
