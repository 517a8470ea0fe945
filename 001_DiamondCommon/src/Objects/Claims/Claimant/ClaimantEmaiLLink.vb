' Serializable record for one ClaimantEmailLink row that pairs an email id with a claim control id
' and a claimant number, with a name-address source id carried alongside. According to the
' DataTable attribute, its key columns are claimcontrol_id, claimant_num and email_id, and
' nameaddresssource_id is not part of the key. Getters return each field as it stands, and setters
' pass through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
	<System.Serializable(), _
	DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
	DataTable("connection_company", "ClaimantEmailLink", "", New String() {"claimcontrol_id", "claimant_num", "email_id"})> _
	Public Class ClaimantEmailLink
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
		''' This is the third key column. Zero is the Int32 default, so with EmitDefaultValue False
		''' it is omitted when the object is serialized.
		''' </summary>
		<DataField("email_id")> _
		<DataMember(Name:="EmailId", EmitDefaultValue:=False)> _
		Protected m_EmailId As Int32
#End Region
#Region " Public Properties "
		Public Property ClaimControlId As IdValue
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As IdValue)
				' All four setters hand the field, the value, the property name and True to
				' SetFieldValue rather than assigning directly, so any assignment handling in
				' InsObject applies to each of them.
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

		Public Property EmailId As Int32
			Get
				Return m_EmailId
			End Get
			Set(value As Int32)
				Me.SetFieldValue(Of Int32)(m_EmailId, value, "EmailId", True)
			End Set
		End Property
#End Region
    End Class
End Namespace
