' Carries the single policy id to check for cash or credit; a zero id is omitted from the message
' and read as 0.
Imports System.Runtime.Serialization

Namespace BillingService.DoesPolicyHaveCashOrCredit

	<DataContract()> _
	Public Class RequestData
		Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region " Data Members "

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32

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

#End Region

	End Class
End Namespace
