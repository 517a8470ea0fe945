' Defines the WCF messages for loading users by a configurable authority string. Serialization
' hooks leave blank authority strings out of the message, while the property still reads as an
' empty string on both ends.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadUsersByConfigurableAuthority
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		Sub New

		End Sub
		Public Property UserAuthority() As String
      Get
        Return m_UserAuthority
      End Get
      Set(ByVal value As String)
        m_UserAuthority = value
      End Set
    End Property
		<DataMember(Name:="UserAuthority",
		 EmitDefaultValue:=False)> _
		Private m_UserAuthority As String
		<OnSerializing()>
		Friend Sub OnSerializingMethod(
			ByVal context As StreamingContext
		)
			' Blank or whitespace text becomes Nothing so that EmitDefaultValue drops the element.
			' For example, a value of "  " is not sent at all.
			If String.IsNullOrWhiteSpace(m_UserAuthority) Then m_UserAuthority = Nothing
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(
			ByVal context As StreamingContext
		)
			' Restores a non-null value after writing. A sender's whitespace-only value therefore
			' reads back as String.Empty, not its original spaces.
			If m_UserAuthority Is Nothing Then m_UserAuthority = String.Empty
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(
			ByVal context As StreamingContext
		)
			' A missing element deserializes as Nothing, so this sets it to String.Empty.
			If m_UserAuthority Is Nothing Then m_UserAuthority = String.Empty
		End Sub
	End Class

	<DataContract(),
	 KnownType(GetType(Diamond.Common.Objects.Administration.Users))> _
	Public Class ResponseData
		Inherits ResponseDataBase
		<DataMember(Name:="UsersbyAuthority",
	 EmitDefaultValue:=False)> _
		Private m_UsersbyAuthority As New Objects.InsCollection(Of Administration.Users)
		Public Property UsersbyAuthority() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.Users)
			Get
				Return m_UsersbyAuthority
			End Get
			Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.Users))
				m_UsersbyAuthority = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LoadUsersByConfigurableAuthority_Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadUsersByConfigurableAuthority_Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
