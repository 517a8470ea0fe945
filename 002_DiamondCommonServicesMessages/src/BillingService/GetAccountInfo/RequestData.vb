' Carries the policy id whose account information is requested; a zero id is omitted from the
' message and arrives as 0.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetAccountInfo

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
			Set(ByVal value As Int32)
				Me.m_PolicyId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
