' Defines the messages for linking a policy to a billing account. The request carries a set of
' integer identifiers, a link-at-submit flag and an effective date, and the response returns a
' Success flag. Every request member is a value type, so any member equal to its type's default is
' left out of the message and reads back as that default. The effective date is stored as a plain
' Date but exposed as an InsDateTime through conversions in the property.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing

Namespace BillingService.LinkPolicyToBillingAccount

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Each integer member in this group is omitted when 0. A receiver cannot tell an explicit
		''' 0 from a missing value.
		''' </summary>
		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
		Private m_BillingAccountId As Integer
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer
		''' <summary>
		''' Written only when True. A False value is dropped and reads back as False.
		''' </summary>
		<DataMember(Name:="LinkatSubmit", EmitDefaultValue:=False)>
		Private m_LinkatSubmit As Boolean
		<DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)>
		Private m_PolicyTermId As Integer
		<DataMember(Name:="ClientId", EmitDefaultValue:=False)>
		Private m_ClientId As Integer
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
		Private m_AgencyId As Integer
		<DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
		Private m_CompanyStateLobId As Integer
		''' <summary>
		''' Kept as a plain Date on the wire. The default Date value is omitted from the message
		''' because EmitDefaultValue is False.
		''' </summary>
		<DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
		Private m_EffectiveDate As Date

		Public Property BillingAccountId As Integer
			Get
				Return Me.m_BillingAccountId
			End Get
			Set
				Me.m_BillingAccountId = Value
			End Set
		End Property

		Public Property PolicyId As Integer
			Get
				Return Me.m_PolicyId
			End Get
			Set
				Me.m_PolicyId = Value
			End Set
		End Property

		Public Property PolicyImageNum As Integer
			Get
				Return Me.m_PolicyImageNum
			End Get
			Set
				Me.m_PolicyImageNum = Value
			End Set
		End Property

		Public Property LinkatSubmit As Boolean
			Get
				Return Me.m_LinkatSubmit
			End Get
			Set
				Me.m_LinkatSubmit = Value
			End Set
		End Property

		Public Property PolicyTermId As Integer
			Get
				Return Me.m_PolicyTermId
			End Get
			Set
				Me.m_PolicyTermId = Value
			End Set
		End Property

		Public Property ClientId As Integer
			Get
				Return Me.m_ClientId
			End Get
			Set
				Me.m_ClientId = Value
			End Set
		End Property

		Public Property AgencyId As Integer
			Get
				Return Me.m_AgencyId
			End Get
			Set
				Me.m_AgencyId = Value
			End Set
		End Property

		Public Property CompanyStateLobId As Integer
			Get
				Return Me.m_CompanyStateLobId
			End Get
			Set
				Me.m_CompanyStateLobId = Value
			End Set
		End Property

		''' <summary>
		''' Exposes the stored Date as InsDateTime. Each get and set passes through CType, so the
		''' value's behaviour depends on the conversions InsDateTime defines.
		''' </summary>
		Public Property EffectiveDate As InsDateTime
			Get
				' A new conversion from the stored Date happens on every read.
				Return CType(Me.m_EffectiveDate, InsDateTime)
			End Get
			Set
				' Converts the incoming InsDateTime back to a Date before storing it. Only what
				' survives that conversion is kept and serialized.
				Me.m_EffectiveDate = CType(Value, Date)
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Only True produces an element in the message, since False is the default.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set
				Me.m_Success = Value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LinkPolicyToBillingAccount.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LinkPolicyToBillingAccount.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
