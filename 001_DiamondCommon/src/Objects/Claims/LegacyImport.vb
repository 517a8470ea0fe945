' Bundles one legacy policy and one legacy claim into a single serializable import payload, each
' exposed through a getter that creates an empty instance when the field is Nothing.
Imports System.Runtime.Serialization

Namespace Objects.Claims
	<DataContract(Name:="LegacyImport", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
	Serializable()>
	Public Class LegacyImport

#Region " Data Members "

		<DataMember(Name:="Policy", EmitDefaultValue:=False)>
		Protected m_Policy As LegacyPolicy

		<DataMember(Name:="Claim", EmitDefaultValue:=False)>
		Protected m_Claim As LegacyClaim

#End Region

#Region " Constructors "

		Public Sub New()
		End Sub

#End Region

#Region " Public Properties "

		Public Property Policy() As LegacyPolicy
			Get
				' Setting Nothing only clears the field until the next read; that read then
				' creates an empty policy, which EmitDefaultValue no longer omits.
				If m_Policy Is Nothing Then m_Policy = New LegacyPolicy
				Return m_Policy
			End Get
			Set(value As LegacyPolicy)
				m_Policy = value
			End Set
		End Property

		Public Property Claim() As LegacyClaim
			Get
				If m_Claim Is Nothing Then m_Claim = New LegacyClaim
				Return m_Claim
			End Get
			Set(value As LegacyClaim)
				m_Claim = value
			End Set
		End Property

#End Region

	End Class

End Namespace
