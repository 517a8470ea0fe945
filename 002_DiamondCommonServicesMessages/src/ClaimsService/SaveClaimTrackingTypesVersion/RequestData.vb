' Sends a collection of claim tracking type versions to be saved. The collection is created empty
' on first read, and the serialization hooks have empty bodies.
Imports System.Runtime.Serialization
Imports Diamond.Common.Utility
Imports Diamond.Common.Objects


Namespace ClaimsService.SaveClaimTrackingTypesVersion

	''' <summary>
	''' KnownType lets the serializer resolve the version type held in the collection.
	''' </summary>
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimTrackingTypesVersion", EmitDefaultValue:=False)>
		Protected m_ClaimTrackingTypesVersion As InsCollection(Of Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion)
		Public Property ClaimTrackingTypesVersion() As InsCollection(Of Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion)
			Get
				' Callers can add versions straight to the property, because it never returns
				' Nothing. The Protected field can still be Nothing when a subclass reads it
				' directly.
				If m_ClaimTrackingTypesVersion Is Nothing Then m_ClaimTrackingTypesVersion = New InsCollection(Of Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion)
				Return m_ClaimTrackingTypesVersion
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Claims.ClaimTrackingTypeVersion))
				m_ClaimTrackingTypesVersion = value
			End Set
		End Property

		''' <summary>
		''' All three callbacks are empty, so no adjustment happens around serialization.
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
