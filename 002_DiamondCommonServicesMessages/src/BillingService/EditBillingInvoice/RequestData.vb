' Holds the request payload for editing a billing invoice. It carries the current and prior
' outstanding amounts, a due date, and a BusinessData object. BusinessData is created on demand,
' while the other members are plain stored values.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing

Namespace BillingService.EditBillingInvoice

	<DataContract()>
	<KnownType(GetType(BusinessData))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Decimal zero is the default, so an amount of 0 is omitted and reads back as 0. The same
		''' applies to PriorOutstandingAmount.
		''' </summary>
		<DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)>
		Private m_CurrentOutstandingAmount As Decimal

		<DataMember(Name:="PriorOutstandingAmount", EmitDefaultValue:=False)>
		Private m_PriorOutstandingAmount As Decimal

		''' <summary>
		''' No default is created here. The getter returns whatever the caller set or the serializer
		''' left in the field.
		''' </summary>
		<DataMember(Name:="DueDate", EmitDefaultValue:=False)>
		Private m_DueDate As InsDateTime

		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
		Private m_BusinessData As BusinessData


		Public Property CurrentOutstandingAmount As Decimal
			Get
				Return Me.m_CurrentOutstandingAmount
			End Get
			Set
				Me.m_CurrentOutstandingAmount = Value
			End Set
		End Property

		Public Property PriorOutstandingAmount As Decimal
			Get
				Return Me.m_PriorOutstandingAmount
			End Get
			Set
				Me.m_PriorOutstandingAmount = Value
			End Set
		End Property

		Public Property DueDate As InsDateTime
			Get
				Return Me.m_DueDate
			End Get
			Set
				Me.m_DueDate = Value
			End Set
		End Property

		Public Property BusinessData As BusinessData
			Get
				' Lazily creates BusinessData, so this property never returns Nothing.
				If m_BusinessData Is Nothing Then m_BusinessData = New BusinessData
				Return m_BusinessData
			End Get
			Set
				m_BusinessData = Value
			End Set
		End Property

	End Class

End Namespace
