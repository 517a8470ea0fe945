' Returns advanced pay method types as ComboData2 entries. The getter always yields a collection,
' and the serialization hooks have empty bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadAdvancedPayMethodTypes

	<DataContract(), KnownType(GetType(ComboData2))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Deserialization sets this field directly, so an omitted list stays Nothing until the
		''' getter is first read.
		''' </summary>
		<DataMember(Name:="AdvancedPayMethodTypes", EmitDefaultValue:=False)> _
		Private m_AdvancedPayMethodTypes As InsCollection(Of ComboData2) = Nothing

		Public Property AdvancedPayMethodTypes() As InsCollection(Of ComboData2)
			Get
				' Because creation is lazy, reading the property on a fresh instance, or after
				' Set(Nothing), returns a new empty collection.
				If m_AdvancedPayMethodTypes Is Nothing Then
					m_AdvancedPayMethodTypes = New InsCollection(Of ComboData2)()
				End If

				Return m_AdvancedPayMethodTypes
			End Get
			Set(ByVal value As InsCollection(Of ComboData2))
				m_AdvancedPayMethodTypes = value
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Called during serialization, before the object's field values are serialized. 
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadAdvancedPayMethodTypes.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
