' Adds the policy, image number and expiration settings to a rule override, and is the concrete
' type that RuleOverride.Create returns. Create fills ImageNumber and PolicyId from the
' PolicyRuleLog it reads. It leaves ExpirationImageNumber and ExpireAtRenewal at zero and False.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.RuleEngine

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PolicyRuleOverride
        Inherits RuleOverride

#Region "Protected Property Variables"

        ''' <summary>
        ''' With EmitDefaultValue False, a zero image number or a False flag is omitted from
        ''' serialized output and comes back as the default when read.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ExpirationImageNumber"), DataField("expiration_policyimage_num")>
        Protected m_ExpirationImageNumber As Int32

        <DataMember(EmitDefaultValue:=False, Name:="ExpireAtRenewal"), DataField("expire_at_renewal")>
        Protected m_ExpireAtRenewal As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="ImageNumber"), DataField("policyimage_num")>
        Protected m_ImageNumber As Int32

        <DataMember(EmitDefaultValue:=False, Name:="PolicyId"), DataField("policy_id")>
        Protected m_PolicyId As Int32

#End Region

#Region "Public Properties"

        Public Property ExpirationImageNumber As Int32
            Get
                Return m_ExpirationImageNumber
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ExpirationImageNumber, Value, "ExpirationImageNumber", True)
            End Set
        End Property

        Public Property ExpireAtRenewal As Boolean
            Get
                Return m_ExpireAtRenewal
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_ExpireAtRenewal, Value, "ExpireAtRenewal", True)
            End Set
        End Property

        Public Property ImageNumber As Int32
            Get
                Return m_ImageNumber
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ImageNumber, Value, "ImageNumber", True)
            End Set
        End Property

        Public Property PolicyId As Int32
            Get
                Return m_PolicyId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

#End Region

#Region "Public Methods"

        Public Overrides Function ToString() As String
            ' Uses the same layout as PolicyRuleLog.ToString. PolicyId 42 and ImageNumber 3 give
            ' "P/I 42:3 ", followed by the RuleOverride text with its zero-padded override id.
            Return $"P/I {PolicyId.ToString()}:{ImageNumber.ToString()} {MyBase.ToString()}"
        End Function

#End Region

    End Class
End Namespace
