' Carries ComposerUsersAuthority entries for SaveAuthorityToUser in a lazily created collection.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.SaveAuthorityToUser

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The serializer reads this field directly, so a field still Nothing is omitted even
		''' though the getter would return an empty collection.
		''' </summary>
		<DataMember(Name:="ComposerUserAuthorities", EmitDefaultValue:=False)> _
		Private m_ComposerUserAuthorities As InsCollection(Of ComposerUsersAuthority)
		Public Property ComposerUserAuthorities() As InsCollection(Of ComposerUsersAuthority)
			Get
				If m_ComposerUserAuthorities Is Nothing Then
					m_ComposerUserAuthorities = New InsCollection(Of ComposerUsersAuthority)
				End If
				Return m_ComposerUserAuthorities
			End Get
			Set(ByVal value As InsCollection(Of ComposerUsersAuthority))
				' Storing Nothing is allowed; the next Get replaces it with an empty collection.
				m_ComposerUserAuthorities = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="SaveAuthorityToUser.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
