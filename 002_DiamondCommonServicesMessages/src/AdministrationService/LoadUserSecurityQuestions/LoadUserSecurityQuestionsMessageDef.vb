' Defines messages for a call that takes no input beyond the base request and returns a collection
' of UserSecurityQuestion items. The serialization callbacks do nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadUserSecurityQuestions

	<DataContract()> _
    Public Class RequestData
		Inherits RequestDataBase

	End Class

	<DataContract(), KnownType(GetType(UserSecurityQuestion))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The wire name is LoadUserSecurityQuestions, not the property name. Renaming the field or
		''' property leaves the message unchanged, but changing Name breaks existing clients.
		''' </summary>
		<DataMember(Name:="LoadUserSecurityQuestions", EmitDefaultValue:=False)> _
	   Private m_UserSecurityQuestions As InsCollection(Of UserSecurityQuestion)
		''' <summary>
		''' No lazy creation here, so this returns Nothing until a collection is assigned or
		''' deserialized.
		''' </summary>
		Public Property UserSecurityQuestions() As InsCollection(Of UserSecurityQuestion)
			Get
				Return m_UserSecurityQuestions
			End Get
			Set(ByVal Value As InsCollection(Of UserSecurityQuestion))
				m_UserSecurityQuestions = Value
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

	<MessageContract(WrapperName:="LoadUserSecurityQuestions.Request")> _
	Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

	<MessageContract(WrapperName:="LoadUserSecurityQuestions.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
