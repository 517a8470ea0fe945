' Returns the DCPolicy from SaveDCPolicy together with the SamePolicyVersionNumber and
' DCPolicyLocked flags and a PolicyLockedReasonId. Like the CreateDCPolicy response it carries the
' policy and both flags, but it has no Success member and adds the reason id. Defaults are
' omitted, so an unlocked response with reason 0 carries neither DCPolicyLocked nor
' PolicyLockedReasonId.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveDCPolicy
    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="DCPolicy", EmitDefaultValue:=False)> Dim m_DCPolicy As Objects.Claims.DC.DCPolicy
        Public Property DCPolicy As Objects.Claims.DC.DCPolicy
            Get
                Return (m_DCPolicy)
            End Get
            Set(ByVal Value As Common.Objects.Claims.DC.DCPolicy)
                m_DCPolicy = Value
            End Set
        End Property

        <DataMember(Name:="SamePolicyVersionNumber", EmitDefaultValue:=False)> Dim m_SamePolicyVersionNumber As Boolean
        Public Property SamePolicyVersionNumber As Boolean
            Get
                Return m_SamePolicyVersionNumber
            End Get
            Set(value As Boolean)
                m_SamePolicyVersionNumber = value
            End Set
        End Property

        <DataMember(Name:="DCPolicyLocked", EmitDefaultValue:=False)> Dim m_DCPolicyLocked As Boolean
        Public Property DCPolicyLocked As Boolean
            Get
                Return m_DCPolicyLocked
            End Get
            Set(value As Boolean)
                m_DCPolicyLocked = value
            End Set
        End Property

        ''' <summary>
        ''' A reason id of 0 is not written; the receiver reads 0 whether the sender set 0 or never
        ''' set it.
        ''' </summary>
        <DataMember(Name:="PolicyLockedReasonId", EmitDefaultValue:=False)> Dim m_PolicyLockedReasonId As Integer
        Public Property PolicyLockedReasonId As Integer
            Get
                Return (m_PolicyLockedReasonId)
            End Get
            Set(ByVal value As Integer)
                m_PolicyLockedReasonId = value
            End Set
        End Property


#End Region

    End Class
End Namespace
