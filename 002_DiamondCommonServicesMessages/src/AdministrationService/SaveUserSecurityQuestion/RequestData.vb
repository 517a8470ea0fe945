' Declares only the request data for this operation: one UserSecurityQuestion, which is omitted
' from the message when it is Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveUserSecurityQuestion

	<DataContract(), KnownType(GetType(UserSecurityQuestion))> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Protected, so derived classes can read and set the field directly, bypassing the
		''' property.
		''' </summary>
		<DataMember(Name:="UserSecurityQuestion", EmitDefaultValue:=False)> _
		Protected m_UserSecurityQuestion As UserSecurityQuestion
		Public Property UserSecurityQuestion() As UserSecurityQuestion
			Get
				Return m_UserSecurityQuestion
			End Get
			Set(ByVal Value As UserSecurityQuestion)
				m_UserSecurityQuestion = Value
			End Set
		End Property
	End Class

End Namespace
