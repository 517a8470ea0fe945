' Serializable data object for one ClaimantPhoneLink row, holding a claim control id, a claimant
' number, a name-address source id and a phone id. The DataTable attribute names claimcontrol_id,
' claimant_num and phone_id as the key columns, so the source id is stored without being keyed.
' Each getter returns its field unchanged, and each setter routes the new value through the
' inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
	<System.Serializable(), _
	DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
	DataTable("connection_company", "ClaimantPhoneLink", "", New String() {"claimcontrol_id", "claimant_num", "phone_id"})> _
	Public Class ClaimantPhoneLink
	    Inherits InsObject

#Region " Class Member Declarations "
		<DataField("claimcontrol_id")> _
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Protected m_ClaimControlId As IdValue
		<DataField("claimant_num")> _
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
		Protected m_ClaimantNum As Int32
		''' <summary>
		''' This field is not among the key columns, so changing it leaves the object's key values
		''' untouched. Zero is omitted when the object is serialized.
		''' </summary>
		<DataField("nameaddresssource_id")> _
		<DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
		Protected m_NameAddressSourceId As Int32
		<DataField("phone_id")> _
		<DataMember(Name:="PhoneId", EmitDefaultValue:=False)> _
		Protected m_PhoneId As Int32
#End Region
#Region " Public Properties "
		Public Property ClaimControlId As IdValue
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As IdValue)
				' The setter gives SetFieldValue the field, the value, the property name and True
				' instead of writing the field in place.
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
		Public Property PhoneId As Int32
			Get
				Return m_PhoneId
			End Get
			Set(value As Int32)
				Me.SetFieldValue(Of Int32)(m_PhoneId, value, "PhoneId", True)
			End Set
		End Property
#End Region
    End Class
End Namespace
