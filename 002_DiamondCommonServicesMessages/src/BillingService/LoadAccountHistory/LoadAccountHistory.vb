' Defines the messages that load a policy's billing account history. RequestData names the policy
' and carries a PrintCurrentActivity flag. ResponseData returns a collection of AccountHistory
' entries, and the KnownType entry lets the serializer read that type inside the collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.LoadAccountHistory
	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

		<DataMember(Name:="PolicyID", EmitDefaultValue:=False)> _
		Private m_PolicyID As Integer

		''' <summary>
		''' PrintCurrentActivity is a plain flag; False is omitted from the message and read back as
		''' False.
		''' </summary>
		<DataMember(Name:="PrintCurrentActivity", EmitDefaultValue:=False)> _
		Private m_PrintCurrentActivity As Boolean

		Public Sub New()
		End Sub

		Public Property PolicyID() As Integer
			Get
				Return Me.m_PolicyID
			End Get
			Set(ByVal value As Integer)
				Me.m_PolicyID = value
			End Set
		End Property

		Public Property PrintCurrentActivity() As Boolean
			Get
				Return Me.m_PrintCurrentActivity
			End Get
			Set(ByVal value As Boolean)
				Me.m_PrintCurrentActivity = value
			End Set
		End Property

	End Class

	<DataContract()> <KnownType(GetType(AccountHistory))> _
  Public Class ResponseData

		Inherits ResponseDataBase

		''' <summary>
		''' The collection starts empty with the response, but the setter may replace it, and a
		''' Nothing value is then left out of the message.
		''' </summary>
		<DataMember(Name:="AccountHistory", EmitDefaultValue:=False)> _
		Private m_AccountHistory As New InsCollection(Of AccountHistory)

		Public Property AccountHistory() As InsCollection(Of AccountHistory)
			Get
				Return m_AccountHistory
			End Get
			Set(ByVal value As InsCollection(Of AccountHistory))
				m_AccountHistory = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadAccountHistory.Request")> _
  Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAccountHistory.Request")> _
  Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
