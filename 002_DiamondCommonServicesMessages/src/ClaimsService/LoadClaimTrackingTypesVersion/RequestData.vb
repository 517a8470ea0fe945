' Carries the version id whose claim tracking types are requested.
Imports System.Runtime.Serialization
Imports Diamond.Common.Utility
Imports Diamond.Common.Objects


Namespace ClaimsService.LoadClaimTrackingTypesVersion

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A version id of zero is the default, so it is omitted when serialized.
		''' </summary>
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)>
		Private m_VersionId As Integer

		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(ByVal value As Integer)
				m_VersionId = value
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
