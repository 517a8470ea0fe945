' Defines the messages for loading recent billing lists for a user: the request adds no members of
' its own to RequestDataBase, and the response returns two QuickLookup collections, one for policy
' numbers and one for billing account numbers.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.LoadRecentBillingListForUser
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

	End Class


	''' <summary>
	''' KnownType registers QuickLookup with the serializer for the collection elements.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Diamond.Common.Objects.QuickLookup))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Neither collection is created on demand and the hooks are empty, so a collection the
		''' sender leaves as Nothing is omitted and arrives as Nothing; readers must check for it.
		''' </summary>
		<DataMember(Name:="PolicyNumbers", EmitDefaultValue:=False)> Private m_PolicyNumbers As InsCollection(Of QuickLookup)
		<DataMember(Name:="BillingAccountNumbers", EmitDefaultValue:=False)> Private m_BillingAccountNumbers As InsCollection(Of QuickLookup)

		Public Property PolicyNumbers() As InsCollection(Of QuickLookup)
			Get
				Return m_PolicyNumbers
			End Get
			Set(ByVal value As InsCollection(Of QuickLookup))
				m_PolicyNumbers = value
			End Set
		End Property

		Public Property BillingAccountNumbers() As InsCollection(Of QuickLookup)
			Get
				Return m_BillingAccountNumbers
			End Get
			Set(ByVal value As InsCollection(Of QuickLookup))
				m_BillingAccountNumbers = value
			End Set
		End Property

		<OnSerializing()> _
			Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()> _
			Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		<OnDeserialized()> _
			Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

	End Class

	<MessageContract(WrapperName:="LoadRecentBillingListForUser.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadRecentBillingListForUser.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
