' Returns the loaded claim tracking type versions as a collection that is created on first read.
' Its serialization hooks are declared with empty bodies.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadClaimTrackingTypesVersion

	''' <summary>
	''' KnownType registers the element type so the serializer can resolve it inside the collection.
	''' </summary>
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ClaimTrackingTypesVersion", EmitDefaultValue:=False)>
		Protected m_ClaimTrackingTypesVersion As InsCollection(Of Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion)
		Public Property ClaimTrackingTypesVersion() As InsCollection(Of Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion)
			Get
				' The getter builds an empty collection on first read, so callers of the property
				' never get Nothing. The field itself is Protected, so a subclass can still see
				' Nothing there.
				If m_ClaimTrackingTypesVersion Is Nothing Then m_ClaimTrackingTypesVersion = New InsCollection(Of Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion)
				Return m_ClaimTrackingTypesVersion
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion))
				m_ClaimTrackingTypesVersion = value
			End Set
		End Property

		''' <summary>
		''' All three callbacks have empty bodies, so serialization and deserialization run with no
		''' adjustment.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
