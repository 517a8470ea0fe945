' Returns a success flag and whether the policy has cash or credit. Both are Booleans omitted when
' False, so a missing element and an explicit False read the same.
Imports System.Runtime.Serialization

Namespace BillingService.DoesPolicyHaveCashOrCredit

	<DataContract()> _
	Public Class ResponseData
		Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
		<DataMember(Name:="HasCashOrCredit", EmitDefaultValue:=False)> Private m_HasCashOrCredit As Boolean

#End Region

#Region " Properties "

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		Public Property HasCashOrCredit As Boolean
			Get
				Return Me.m_HasCashOrCredit
			End Get
			Set(value As Boolean)
				Me.m_HasCashOrCredit = value
			End Set
		End Property

#End Region

	End Class
End Namespace
