' Carries one ClaimantAddressLink row as a serializable data object holding a claim control id, a
' claimant number, a name-address source id and an address id. The DataTable attribute lists
' claimcontrol_id, claimant_num and address_id as the key columns, so nameaddresssource_id is
' stored but takes no part in the key. Each property getter returns its field directly, and each
' setter writes it only through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
	<System.Serializable(), _
	DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
	DataTable("connection_company", "ClaimantAddressLink", "", New String() {"claimcontrol_id", "claimant_num", "address_id"})> _
	Public Class ClaimantAddressLink
	    Inherits InsObject

#Region " Class Member Declarations "
		''' <summary>
		''' An IdValue reference that stays Nothing until it is set. Because EmitDefaultValue is
		''' False, a Nothing value here is left out of serialized output, and so is a zero in the
		''' Int32 fields.
		''' </summary>
		<DataField("claimcontrol_id")> _
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Protected m_ClaimControlId As IdValue
		<DataField("claimant_num")> _
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
		Protected m_ClaimantNum As Int32
		<DataField("nameaddresssource_id")> _
		<DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
		Protected m_NameAddressSourceId As Int32
		<DataField("address_id")> _
		<DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
		Protected m_AddressId As Int32
#End Region
#Region " Public Properties "
		Public Property ClaimControlId As IdValue
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As IdValue)
				' The setter passes the field, the new value, the property name and True to
				' SetFieldValue instead of assigning the field itself.
				Me.SetFieldValue(Of IdValue)(m_ClaimControlId, value, "ClaimControlId", True)
			End Set
		End Property
		Public Property ClaimantNum As Int32
			Get
				Return m_ClaimantNum
			End Get
			Set(value As Int32)
				Me.SetFieldValue(Of Int32)(m_ClaimantNum, value, "ClaimantNum", True)
			End Set
		End Property
		Public Property NameAddressSourceId As Int32
			Get
				Return m_NameAddressSourceId
			End Get
			Set(value As Int32)
				Me.SetFieldValue(Of Int32)(m_NameAddressSourceId, value, "NameAddressSourceId", True)
			End Set
		End Property
		Public Property AddressId As Int32
			Get
				Return m_AddressId
			End Get
			Set(value As Int32)
				Me.SetFieldValue(Of Int32)(m_AddressId, value, "AddressId", True)
			End Set
		End Property
#End Region
    End Class
End Namespace
