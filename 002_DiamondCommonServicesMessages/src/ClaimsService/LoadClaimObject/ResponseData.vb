' Data contract returning an InsCollection of Objects.Claims.Claim, built on first read of the
' Claims property.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadClaimObject
	<DataContract()> _
	<KnownType(GetType(Objects.Claims.Claim))> _
	Public Class ResponseData
		Inherits ResponseDataBase
				
		#Region " Data Members "

		''' <summary>
		''' The wire name is "Claim", not the field or property name. Renaming the property leaves
		''' the message unchanged, but changing Name alters the contract.
		''' </summary>
		<DataMember(Name := "Claim", EmitDefaultValue := False)> Private m_Claims As InsCollection(Of Objects.Claims.Claim)

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property Claims() As InsCollection(Of Objects.Claims.Claim)
			Get
				' This creates and stores an empty collection when none exists. After that read,
				' the collection is serialized even if it holds no claims.
				If m_Claims Is Nothing Then m_Claims = New InsCollection(Of Objects.Claims.Claim)
				Return m_Claims
			End Get
			Set(ByVal Value As InsCollection(Of Objects.Claims.Claim))
				m_Claims = Value
			End Set
		End Property

		#End Region ' Properties

		#Region " Data Serialization "

		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		#End Region ' Data Serialization

	End Class
End Namespace
