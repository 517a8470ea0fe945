' Represents a current-carrier process row keyed by the pair currentcarrier_id and
' interfacetype_id, with a status id and a transmitted date. Every setter routes the change
' through SetFieldValue with the property name. The serialization hooks switch an empty
' TransmittedDate to its nothing state only while the object is being written.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes


Namespace Objects

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_company", "CurrentCarrierProcess", "", {"currentcarrier_id", "interfacetype_id"})>
	Public Class CurrentCarrierProcess
		Inherits InsTableObject

		<DataField("currentcarrier_id")>
		<DataMember(EmitDefaultValue:=False, Name:="CurrentCarrierId")>
		Protected m_CurrentCarrierId As Int32


		<DataField("interfacetype_id")>
		<DataMember(EmitDefaultValue:=False, Name:="InterfaceTypeId")>
		Protected m_InterfaceTypeId As Int32


		<DataField("currentcarrierstatus_id")>
		<DataMember(EmitDefaultValue:=False, Name:="CurrentCarrierStatusId")>
		Protected m_CurrentCarrierStatusId As Int32


		<DataField("transmitted_date")>
		<DataMember(EmitDefaultValue:=False, Name:="TransmittedDate")>
		Protected m_TransmittedDate As InsDateTime


		Public Property CurrentCarrierId() As System.Int32
			Get
				Return m_CurrentCarrierId
			End Get

			Set(Value As System.Int32)
				SetFieldValue(m_CurrentCarrierId, Value, "CurrentCarrierId")
			End Set
		End Property


		Public Property InterfaceTypeId() As System.Int32
			Get
				Return m_InterfaceTypeId
			End Get

			Set(Value As System.Int32)
				SetFieldValue(m_InterfaceTypeId, Value, "InterfaceTypeId")
			End Set
		End Property


		Public Property CurrentCarrierStatusId() As System.Int32
			Get
				Return m_CurrentCarrierStatusId
			End Get

			Set(Value As System.Int32)
				SetFieldValue(m_CurrentCarrierStatusId, Value, "CurrentCarrierStatusId")
			End Set
		End Property


		Public Property TransmittedDate() As InsDateTime
			Get
				Return m_TransmittedDate
			End Get
			Set(Value As InsDateTime)
				SetFieldValue(m_TransmittedDate, Value, "TransmittedDate")
			End Set
		End Property


		''' <summary>
		''' An empty date is set to nothing just before writing, so the wire form carries nothing
		''' rather than an empty value; OnSerializedMethod undoes this afterwards.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			If m_TransmittedDate.IsEmpty Then
				m_TransmittedDate.SetToNothing
			End If

		End Sub


		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			If m_TransmittedDate.IsNothing Then
				m_TransmittedDate.SetToEmpty
			End If

		End Sub


		''' <summary>
		''' A date received as nothing is turned into an empty date, so in-memory code sees empty
		''' rather than nothing both after deserializing and after serializing.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			If m_TransmittedDate.IsNothing Then
				m_TransmittedDate.SetToEmpty
			End If

		End Sub


	End Class


End Namespace
