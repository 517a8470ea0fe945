' Serializable data object for one ClaimantNameLink row: a claim control id, a claimant number, a
' name-address source id and a name id. The DataTable attribute keys the row on claimcontrol_id,
' claimant_num and name_id, which leaves the source id outside the key. Getters read the fields
' directly, and every write goes through the inherited SetFieldValue together with the property's
' name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
	<System.Serializable(), _
	DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
	DataTable("connection_company", "ClaimantNameLink", "", New String() {"claimcontrol_id", "claimant_num", "name_id"})> _
	Public Class ClaimantNameLink
	    Inherits InsObject

#Region " Class Member Declarations "
		<DataField("claimcontrol_id")> _
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Protected m_ClaimControlId As IdValue
		<DataField("claimant_num")> _
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
		Protected m_ClaimantNum As Int32
		<DataField("nameaddresssource_id")> _
		<DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
		Protected m_NameAddressSourceId As Int32
		''' <summary>
		''' This field is the third key column, next to claimcontrol_id and claimant_num. A value of
		''' zero equals the Int32 default, so it is dropped from serialized output.
		''' </summary>
		<DataField("name_id")> _
		<DataMember(Name:="NameId", EmitDefaultValue:=False)> _
		Protected m_NameId As Int32
#End Region
#Region " Public Properties "
		Public Property ClaimControlId As IdValue
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As IdValue)
				' The field is assigned through SetFieldValue, not directly, so changes to this
				' key part follow the same path as every other property.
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
		Public Property NameId As Int32
			Get
				Return m_NameId
			End Get
			Set(value As Int32)
				Me.SetFieldValue(Of Int32)(m_NameId, value, "NameId", True)
			End Set
		End Property
#End Region
    End Class
End Namespace
