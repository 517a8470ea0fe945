' Carries the user id whose feature counts are wanted and a flag for also loading team
' information.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadFeatureCountByUser
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer
		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set(ByVal value As Integer)
				m_UsersId = value
			End Set
		End Property

		''' <summary>
		''' Starts as False, and a False value is omitted when serialized, so it reads back as
		''' False.
		''' </summary>
		<DataMember(Name:="LoadTeamInformation", EmitDefaultValue:=False)>
		Private m_LoadTeamInformation As Boolean = False

		Public Property LoadTeamInformation() As Boolean
			Get
				Return m_LoadTeamInformation
			End Get
			Set(ByVal value As Boolean)
				m_LoadTeamInformation = value
			End Set
		End Property
	End Class

End Namespace
