' Carries everything needed to submit a loss notice: the notice data itself, the policy and claim
' control it belongs to, the submitting user, the status to record, and flags that shape how
' personnel and saving are handled. Every member is a data member with EmitDefaultValue off, so
' zero ids, False flags and Nothing references are dropped from the message and come back as those
' same defaults. The DC-prefixed members carry a policy coverage object and note text alongside
' the notice. The last two properties differ from the rest by storing through the inherited
' SetFieldValue helper.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.LossNotice
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.EFT

Namespace ClaimsService.SubmitLossNotice
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        <DataMember(Name:="Attempt", EmitDefaultValue:=False)> _
        Private m_Attempt As SaveAttempt
    
        ''' <summary>
        ''' PolicyId and ClaimControlId are not written when they are 0. A receiver therefore sees 0
        ''' both for an explicit 0 and for an omitted id.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="LossNoticeData", EmitDefaultValue:=False)> _
        Private m_LossNoticeData As LossNoticeData

        <DataMember(Name:="User", EmitDefaultValue:=False)> _
        Private m_User As User

        ''' <summary>
        ''' Despite the Id suffix, this member is typed as the ClaimLnStatusType enum. The enum
        ''' member with value 0 is its default, so it is omitted and arrives again as that same
        ''' member.
        ''' </summary>
        <DataMember(Name:="ClaimLnStatusTypeId", EmitDefaultValue:=False)> _
        Private m_ClaimLnStatusTypeId As ClaimLnStatusType

        ''' <summary>
        ''' The False initializer has no effect on a deserialized request, since the serializer does
        ''' not run initializers. An omitted flag reads as False either way.
        ''' </summary>
        <DataMember(Name:="IgnorePersonnel", EmitDefaultValue:=False)> _
        Private m_IgnorePersonnel As Boolean = False

        ''' <summary>
        ''' This flag is separate from IgnorePersonnel. Both can be set at once, and this class does
        ''' not check how they combine.
        ''' </summary>
        <DataMember(Name:="IgnorePersonnelExceptOffice", EmitDefaultValue:=False)> _
        Private m_IgnorePersonnelExceptOffice As Boolean

        <DataMember(Name:="IncrementalSave", EmitDefaultValue:=False)> _
        Private m_IncrementalSave As Boolean

        <DataMember(Name:="PendedFromWeb", EmitDefaultValue:=False)> _
        Private m_PendedFromWeb As Boolean

        ''' <summary>
        ''' Holds a single DC.DCPolicyCoverage object despite the plural member name. A Nothing
        ''' value is omitted from the message.
        ''' </summary>
        <DataMember(Name:="DCPolicyCoverages", EmitDefaultValue:=False)> _
        Private m_DCPolicyCoverages As DC.DCPolicyCoverage

        ''' <summary>
        ''' A Nothing note is omitted, but an empty string is still written, because only Nothing is
        ''' the default for String.
        ''' </summary>
        <DataMember(Name:="DCNoteText", EmitDefaultValue:=False)> _
        Private m_DCNoteText As String


#End Region

#Region " Props "

        Public Property Attempt() As SaveAttempt
            Get
                Return m_Attempt
            End Get
            Set(ByVal Value As SaveAttempt)
                m_Attempt = Value
            End Set
        End Property
    
        '' <summary>
        ''' Policy Id
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

    
        '' <summary>
        ''' Claim Control Id
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

    
        '' <summary>
        ''' Loss Notice data
        ''' </summary>
        Public Property LossNoticeData() As LossNoticeData
            Get
                Return m_LossNoticeData
            End Get
            Set(ByVal Value As LossNoticeData)
                m_LossNoticeData = Value
            End Set
        End Property

    
        '' <summary>
        ''' User
        ''' </summary>
        Public Property User() As User
            Get
                Return m_User
            End Get
            Set(ByVal Value As User)
                m_User = Value
            End Set
        End Property

    
        '' <summary>
        ''' Claim Ln Status Type Id
        ''' </summary>
        Public Property ClaimLnStatusTypeId() As ClaimLnStatusType
            Get
                Return m_ClaimLnStatusTypeId
            End Get
            Set(ByVal Value As ClaimLnStatusType)
                m_ClaimLnStatusTypeId = Value
            End Set
        End Property
    
        '' <summary>
        ''' Ignore personnel
        ''' </summary>
        Public Property IgnorePersonnel() As Boolean
            Get
                Return m_IgnorePersonnel
            End Get
            Set(ByVal Value As Boolean)
                m_IgnorePersonnel = Value
            End Set
        End Property
    
        Public Property IgnorePersonnelExceptOffice() As Boolean
            Get
                Return m_IgnorePersonnelExceptOffice
            End Get
            Set(ByVal Value As Boolean)
                m_IgnorePersonnelExceptOffice = Value
            End Set
        End Property
    
        '' <summary>
        ''' Incremental Save
        ''' </summary>
        Public Property IncrementalSave() As Boolean
            Get
                Return m_IncrementalSave
            End Get
            Set(ByVal Value As Boolean)
                m_IncrementalSave = Value
            End Set
        End Property
    
        '' <summary>
        ''' Pended From Web
        ''' </summary>
        Public Property PendedFromWeb() As Boolean
            Get
                Return m_PendedFromWeb
            End Get
            Set(ByVal Value As Boolean)
                m_PendedFromWeb = Value
            End Set
        End Property
    
        '' <summary>
        '' The Data Contract Policy Coverage deserialized object
        '' </summary>
        Public Property DCPolicyCoverages() As DC.DCPolicyCoverage
            Get
                Return m_DCPolicyCoverages
            End Get
            Set(ByVal Value As DC.DCPolicyCoverage)
                m_DCPolicyCoverages = Value
            End Set
        End Property


        '' <summary>
        '' Gets or sets the DC Note Text
        '' </summary>
        Public Property DCNoteText() As String
            Get
                Return m_DCNoteText
            End Get
            Set(ByVal Value As String)
                m_DCNoteText = Value
            End Set
        End Property

        '' <summary>
        ''' Is shell policy.
        ''' </summary>
        <DataFieldAttribute("is_shell_policy")>
        <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)>
        Protected m_IsShellPolicy As Boolean
        ''' <summary>
        ''' The backing field m_IsShellPolicy is Protected rather than Private, so derived classes
        ''' can reach it. It also carries a DataField attribute naming is_shell_policy.
        ''' </summary>
        Public Property IsShellPolicy() As Boolean
            Get
                Return m_IsShellPolicy
            End Get
            Set(ByVal Value As Boolean)
                ' Unlike the plain setters above, this one does not assign directly. It passes the
                ' backing field, the new value, the property name and True to the inherited
                ' SetFieldValue, so whatever that helper does applies here.
                Me.SetFieldValue(m_IsShellPolicy, Value, "IsShellPolicy", True)
            End Set
        End Property

        '' <summary>
        ''' object to hold Eft Account policy holder info
        ''' </summary>
        <DataMember(Name:="EFTAccountPolicyHolder", EmitDefaultValue:=False)>
        Protected m_EFTAccountPolicyHolder As InsCollection(Of EftAccountPolicyHolder)
        ''' <summary>
        ''' A collection of EftAccountPolicyHolder entries with no lazy creation: it stays Nothing
        ''' until set. A Nothing collection is left out of the message, while an empty one is
        ''' written.
        ''' </summary>
        Public Property EFTAccountPolicyHolder() As InsCollection(Of EftAccountPolicyHolder)
            Get
                Return m_EFTAccountPolicyHolder
            End Get
            Set(ByVal Value As InsCollection(Of EftAccountPolicyHolder))
                ' Stores through SetFieldValue with the name EFTAccountPolicyHolder, in the same
                ' way as the IsShellPolicy setter.
                Me.SetFieldValue(m_EFTAccountPolicyHolder, Value, "EFTAccountPolicyHolder", True)
            End Set
        End Property
#End Region

    End Class
End Namespace
