' Links a claim payee to an entry source through two integer ids, both listed in the table's final
' column array, and exposes them as a data contract. It has no serialization callbacks because it
' holds no strings or dates to normalize.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Payee

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This object represents the properties and methods of PayeeEntrySourceLink
	''' </summary>
	''' -----------------------------------------------------------------------------
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimPayeeEntrySourceLink")>
	<DataTable("connection_company", "ClaimPayeeEntrySource", "", New String() {"claimpayee_id", "claimpayeeentrysource_id"})>
	Public Class PayeeEntrySourceLink
		Inherits InsObject

#Region " Variables "

		''' <summary>
		''' A zero id is not written under EmitDefaultValue:=False and reads back as 0 when absent,
		''' so an id that was never set and an id of 0 look the same after a round trip.
		''' </summary>
		<DataField("claimpayee_id")>
		<DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
		Protected m_ClaimPayeeId As Integer

		''' <summary>
		''' Follows the same zero-omission rule as the payee id. Both ids need nonzero values to
		''' appear in serialized output.
		''' </summary>
		<DataField("claimpayeeentrysource_id")>
		<DataMember(Name:="ClaimPayeeEntrySourceId", EmitDefaultValue:=False)>
		Protected m_ClaimPayeeEntrySourceId As Integer

#End Region

#Region " Properties "

		''' <summary>
		''' Gets or sets claimPayeeId Value
		''' </summary>
		Public Property ClaimPayeeId() As Integer
			Get
				Return m_ClaimPayeeId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_ClaimPayeeId, Value, "ClaimPayeeId", True)
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Gets or sets ClaimPayeeEntrySourceId Value
		''' </summary>
		Public Property ClaimPayeeEntrySourceId() As Integer
			Get
				Return m_ClaimPayeeEntrySourceId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_ClaimPayeeEntrySourceId, Value, "ClaimPayeeEntrySourceId", True)
			End Set
		End Property

#End Region

	End Class

End Namespace
