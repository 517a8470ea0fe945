' Describes one row that links a form version to a rules record, mapped by its DataTable attribute
' to the FormVersionRulesLink table on the Connection_Diamond connection. Each value sits in a
' protected field. The field's DataField attribute names its database column, and its DataMember
' attribute names it for data-contract serialization. Every setter passes the new value, a name
' and True to the base class's SetFieldValue2 instead of assigning the field directly. ComponentId
' and FormVersionRulesLinkKey read and write the same field.
#Region " Imports "

Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

#End Region

Namespace Composer.Objects.Form

	''' <summary>
	''' FormVersionRulesLink Component
	''' 1.1.0
	''' </summary>
	''' <remarks></remarks>
	<Serializable(), CLSCompliant(True), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Diamond", "FormVersionRulesLink", "", New String() {""})> _
	Public Class FormVersionRulesLinkComponent
        Inherits Diamond.Common.Composer.Objects.ComponentBase

#Region " Constructors "

        Public Sub New()
            MyBase.New()
            'NOTE: Do not add code here; this will be overwritten upon code generation
        End Sub

#End Region

#Region " Properties "

#Region " FormVersionId Property "

        ''' <summary>
        ''' With EmitDefaultValue False, the serializer leaves this member out when it holds 0, and
        ''' a receiver reads the missing member back as 0. Every field in this class is marked this
        ''' way.
        ''' </summary>
        <DataField("formversion_id"), DataMember(Name:="FormVersionId", EmitDefaultValue:=False)> _
            Protected m_FormVersionId As Integer

        ''' <summary>
        ''' Together with RulesId, this gives the two ids the link row joins.
        ''' </summary>
        Public Property FormVersionId() As Integer
            Get
                Return m_FormVersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(Of Integer)(m_FormVersionId, Value, "FormVersionId", True)
            End Set
        End Property

#End Region

#Region " RulesId Property "

        <DataField("rules_id"), DataMember(Name:="RulesId", EmitDefaultValue:=False)> _
            Protected m_RulesId As Integer

        Public Property RulesId() As Integer
            Get
                Return m_RulesId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(Of Integer)(m_RulesId, Value, "RulesId", True)
            End Set
        End Property

#End Region

#Region " FormVersionRulesLinkKey Property "

        ''' <summary>
        ''' Row key of the link. ComponentId below reads and writes this same field, so both
        ''' properties always return the same number.
        ''' </summary>
        <DataField("formversionruleslink_key"), DataMember(Name:="FormVersionRulesLinkKey", EmitDefaultValue:=False)> _
            Protected m_FormVersionRulesLinkKey As Integer

        Public Property FormVersionRulesLinkKey() As Integer
            Get
                Return m_FormVersionRulesLinkKey
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(Of Integer)(m_FormVersionRulesLinkKey, Value, "FormVersionRulesLinkKey", True)
            End Set
        End Property

#End Region

#Region " IsCertifiedMail Property "

        ''' <summary>
        ''' A Boolean with EmitDefaultValue False is left out whenever it is False, so only links
        ''' with this flag set carry the member in serialized form.
        ''' </summary>
        <DataField("is_certified_mail"), DataMember(Name:="IsCertifiedMail", EmitDefaultValue:=False)> _
            Protected m_IsCertifiedMail As Boolean

        Public Property IsCertifiedMail() As Boolean
            Get
                Return m_IsCertifiedMail
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue2(Of Boolean)(m_IsCertifiedMail, Value, "IsCertifiedMail", True)
            End Set
        End Property

#End Region

#Region " FormRuleTypeId Property "

        ''' <summary>
        ''' A rule type of 0 is dropped from serialized output like the other defaults and arrives
        ''' as 0.
        ''' </summary>
        <DataField("formruletype_id"), DataMember(Name:="FormRuleTypeId", EmitDefaultValue:=False)> _
            Protected m_FormRuleTypeId As Integer

        Public Property FormRuleTypeId() As Integer
            Get
                Return m_FormRuleTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(Of Integer)(m_FormRuleTypeId, Value, "FormRuleTypeId", True)
            End Set
        End Property

#End Region

#Region " ComponentIdentifierCode "

        ''' <summary>
        ''' Uses the same storage as FormVersionRulesLinkKey, but passes "ComponentId" as the name
        ''' argument to SetFieldValue2, so the two setters update one field under two different
        ''' names.
        ''' </summary>
        Public Overrides Property ComponentId() As Integer
            Get
                Return m_FormVersionRulesLinkKey
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(Of Integer)(m_FormVersionRulesLinkKey, value, "ComponentId", True)
            End Set
        End Property

#End Region

#End Region

#Region " CheckInNum "

        ''' <summary>
        ''' Maps the checkin_num column. The DataMember name and the setter's name argument are
        ''' spelled CheckinNum with a lower-case i, while the property is CheckInNum.
        ''' </summary>
        <DataField("checkin_num"), DataMember(Name:="CheckinNum", EmitDefaultValue:=False)> _
            Protected m_CheckinNum As Integer
        ''' <summary>
        ''' Overrides the base property so that the value lives in this class's mapped field and
        ''' travels with the checkin_num column.
        ''' </summary>
        Public Overrides Property CheckInNum() As Integer
            Get
                Return m_CheckinNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(Of Integer)(m_CheckinNum, value, "CheckinNum", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
