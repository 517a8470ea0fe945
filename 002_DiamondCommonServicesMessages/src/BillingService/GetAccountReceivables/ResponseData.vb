' Returns a success flag and a collection of AccountReceivable items, registered as a known type.
' The collection is created empty when the object is constructed and has no setter, so items are
' added to that instance.
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization

Namespace BillingService.GetAccountReceivables

	<DataContract()> _
	<KnownType(GetType(AccountReceivable))> _
	Public Class ResponseData
		Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
		''' <summary>
		''' Even when empty, this collection is not Nothing and is therefore still written.
		''' </summary>
		<DataMember(Name:="AccountReceivables", EmitDefaultValue:=False)> Private m_AccountReceivables As Diamond.Common.Objects.InsCollection(Of AccountReceivable) = New Diamond.Common.Objects.InsCollection(Of AccountReceivable)()

#End Region

#Region " Properties "

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		Public ReadOnly Property AccountReceivables As Diamond.Common.Objects.InsCollection(Of AccountReceivable)
			Get
				Return Me.m_AccountReceivables
			End Get
		End Property

#End Region

	End Class
End Namespace
