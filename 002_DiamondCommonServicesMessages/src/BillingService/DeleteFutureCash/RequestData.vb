' Names a policy and a future cash entry number for a delete request. Both are integers left out
' of the message when zero, so the receiver reads an absent value as 0.
Imports System.Runtime.Serialization

Namespace BillingService.DeleteFutureCash

	<DataContract()> _
	Public Class RequestData
		Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region " Data Members "

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
		<DataMember(Name:="BillingFutureCashNum", EmitDefaultValue:=False)> Private m_BillingFutureCashNum As Int32

#End Region

#Region " Properties "

		Public Property PolicyId As Int32
			Get
				Return Me.m_PolicyId
			End Get
			Set(value As Int32)
				Me.m_PolicyId = value
			End Set
		End Property

		Public Property BillingFutureCashNum As Int32
			Get
				Return Me.m_BillingFutureCashNum
			End Get
			Set(value As Int32)
				Me.m_BillingFutureCashNum = value
			End Set
		End Property

#End Region

	End Class
End Namespace
