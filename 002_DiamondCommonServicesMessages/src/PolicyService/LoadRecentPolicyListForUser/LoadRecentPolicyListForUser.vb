' Defines the messages for loading a recent policy list: the request carries a LoadForAllUsers
' flag, and the response carries a collection of policy-number lookups whose getter never returns
' Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.LoadRecentPolicyListForUser
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' This flag is sent only when True; False is omitted and reads back as False.
		''' </summary>
		<DataMember(Name:="LoadForAllUsers", EmitDefaultValue:=False)> Private m_LoadForAllUsers As Boolean

		Public Property LoadForAllUsers() As Boolean
			Get
				Return m_LoadForAllUsers
			End Get
			Set(ByVal value As Boolean)
				m_LoadForAllUsers = value
			End Set
		End Property

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="PolicyNumbers", EmitDefaultValue:=False)> Private m_PolicyNumbers As InsCollection(Of QuickLookup)

		Public Property PolicyNumbers() As InsCollection(Of QuickLookup)
			Get
				' The collection is created on first read, so the getter returns an empty
				' collection even after the setter was given Nothing.
				If m_PolicyNumbers Is Nothing Then m_PolicyNumbers = New InsCollection(Of QuickLookup)
				Return m_PolicyNumbers
			End Get
			Set(ByVal value As InsCollection(Of QuickLookup))
				m_PolicyNumbers = value
			End Set
		End Property

		<OnSerializing()> _
				Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' An empty collection is swapped for Nothing so that EmitDefaultValue False omits it.
			' OnSerialized and OnDeserialized then restore an empty collection, so zero items on
			' the sender become zero items on the receiver with no element on the wire.
			If m_PolicyNumbers IsNot Nothing AndAlso m_PolicyNumbers.Count = 0 Then m_PolicyNumbers = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_PolicyNumbers Is Nothing Then m_PolicyNumbers = New InsCollection(Of QuickLookup)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_PolicyNumbers Is Nothing Then m_PolicyNumbers = New InsCollection(Of QuickLookup)
		End Sub
	End Class

	<MessageContract(WrapperName:="LoadRecentPolicyListForUser.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadRecentPolicyListForUser.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
