' Extends the general rule log entry with the policy, image number and term dates the entry was
' raised against. RuleOverride.Create relies on these values to build a policy override:
' ImageNumber and PolicyId are copied straight across, and TermEffectiveDate and
' TermExpirationDate become that override's EffectiveDate and ExpirationDate.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.RuleEngine

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PolicyRuleLog
        Inherits RuleLog

#Region "Protected Property Variables"

        ''' <summary>
        ''' With EmitDefaultValue False, a zero image number or policy id is left out of serialized
        ''' output, and so is a term date still at its default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ImageNumber"), DataField("policyimage_num")>
        Protected m_ImageNumber As Int32

        <DataMember(EmitDefaultValue:=False, Name:="PolicyId"), DataField("policy_id")>
        Protected m_PolicyId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="TermEffectiveDate"), DataField("term_effective_date", True)>
        Protected m_TermEffectiveDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="TermExpirationDate"), DataField("term_expiration_date", True)>
        Protected m_TermExpirationDate As DateTime

#End Region

#Region "Public Properties"

        Public Property ImageNumber As Int32
            Get
                Return m_ImageNumber
            End Get
            Set(Value As Int32)
                ' Each setter in this class passes the value through the base SetFieldValue, along
                ' with the property name, instead of writing the field directly.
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

        Public Property TermEffectiveDate As DateTime
            Get
                Return m_TermEffectiveDate
            End Get
            Set(Value As DateTime)
                SetFieldValue(m_TermEffectiveDate, Value, "TermEffectiveDate", True)
            End Set
        End Property

        Public Property TermExpirationDate As DateTime
            Get
                Return m_TermExpirationDate
            End Get
            Set(Value As DateTime)
                SetFieldValue(m_TermExpirationDate, Value, "TermExpirationDate", True)
            End Set
        End Property

#End Region

#Region "Public Methods"

        Public Overrides Function ToString() As String
            ' Prefixes the base text with policy and image. For example, PolicyId 42 and
            ' ImageNumber 3 give "P/I 42:3 " followed by the RuleLog text.
            Return $"P/I {PolicyId.ToString()}:{ImageNumber.ToString()} {MyBase.ToString()}"
        End Function

#End Region

    End Class
End Namespace
