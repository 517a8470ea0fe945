' Request data for saving billing information. It carries one BusinessData, a second BusinessData
' named OriginalBusinessData and an UpdateBilling switch. Neither BusinessData getter creates an
' object, so both can return Nothing, and a Nothing value is left out of the message.
#Region "Diamond.Common.Services.Messages.BillingService.SaveBillingInfo"

Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.SaveBillingInfo
	''' <remarks>
	''' </remarks>
	<DataContract(), KnownType(GetType(BusinessData))> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BusinessData", EmitDefaultValue:=False)> _
		Private m_BusinessData As BusinessData

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="OriginalBusinessData", EmitDefaultValue:=False)> _
		Private m_OriginalBusinessData As BusinessData

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="UpdateBilling", EmitDefaultValue:=False)> _
		Private m_UpdateBilling As Boolean = False

		''' <remarks>
		''' </remarks>
		Public Property BusinessData() As BusinessData
			Get
				' Returned as stored, so it is Nothing until assigned or received.
				Return m_BusinessData
			End Get
			Set(ByVal Value As BusinessData)
				m_BusinessData = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property OriginalBusinessData() As BusinessData
			Get
				' Also returned as stored; nothing here compares it with BusinessData.
				Return m_OriginalBusinessData
			End Get
			Set(ByVal Value As BusinessData)
				m_OriginalBusinessData = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property UpdateBilling() As Boolean
			Get
				' Starts as False through its initializer. False is not sent, and a receiver reads
				' a missing member as False as well.
				Return m_UpdateBilling
			End Get
			Set(ByVal Value As Boolean)
				m_UpdateBilling = Value
			End Set
		End Property

	End Class
End Namespace
#End Region
