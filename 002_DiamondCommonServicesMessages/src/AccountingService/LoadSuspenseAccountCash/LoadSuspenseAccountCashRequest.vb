' Builds the LoadSuspenseAccountCash request from two integer filters: a suspense account id and a
' suspended-cash status id.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadSuspenseAccountCash

	''' <summary>
	''' LoadSuspenseAccountCash Request
	''' </summary>
	<MessageContract(WrapperName:="LoadSuspenseAccountCash.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' LoadSuspenseAccountCash Request Data
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)>
		Private m_SuspenseAccountId As Integer


		''' <summary>
		''' As with SuspenseAccountId, 0 is the default and is left out of the message, so the
		''' server reads an unset status id as 0.
		''' </summary>
		<DataMember(Name:="AccountingSuspendedCashStatusId", EmitDefaultValue:=False)>
		Private m_AccountingSuspendedCashStatusId As Integer


		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property SuspenseAccountId() As Integer
			Get
				' Returns 0 until set, and deserializing a request with this member absent also
				' yields 0.
				Return m_SuspenseAccountId
			End Get
			Set(ByVal value As Integer)
				m_SuspenseAccountId = value
			End Set
		End Property

		Public Property AccountingSuspendedCashStatusId() As Integer
			Get
				Return m_AccountingSuspendedCashStatusId
			End Get
			Set(ByVal value As Integer)
				m_AccountingSuspendedCashStatusId = value
			End Set
		End Property

	End Class
End Namespace
