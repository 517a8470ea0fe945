' Returns a success flag and a collection of AccountInfo items. The collection is created empty by
' its initializer and the property has no setter, so callers add items to it instead of assigning
' a new one.
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization

Namespace BillingService.GetAccountInfo

	<DataContract()> _
	<KnownType(GetType(AccountInfo))> _
	Public Class ResponseData
		Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
		''' <summary>
		''' An empty collection is not Nothing, so it is still written to the message.
		''' </summary>
		<DataMember(Name:="AccountInfos", EmitDefaultValue:=False)> Private m_AccountInfos As Diamond.Common.Objects.InsCollection(Of AccountInfo) = New Diamond.Common.Objects.InsCollection(Of AccountInfo)()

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

		Public ReadOnly Property AccountInfos As Diamond.Common.Objects.InsCollection(Of AccountInfo)
			Get
				Return Me.m_AccountInfos
			End Get
		End Property

#End Region

	End Class
End Namespace
