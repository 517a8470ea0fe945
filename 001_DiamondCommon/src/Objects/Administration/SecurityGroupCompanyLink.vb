' Represents one link between a security group and a company. The two ids are its only data, and
' both setters pass through the inherited SetFieldValue.
Imports Diamond.Common.Attributes

Namespace Objects.Administration

	''' <summary>
	''' DataTable gets an empty third argument and lists both securitygroup_id and company_id in its
	''' column array, so the pair of columns is named rather than a single id column. Either id left
	''' at 0 is omitted when the object is serialized.
	''' </summary>
	<Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "SecurityGroupCompanyLink", "", {"securitygroup_id", "company_id"})>
	Public Class SecurityGroupCompanyLink
		Inherits InsTableObject

#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region " Data Members "

		<DataField("securitygroup_id"), Runtime.Serialization.DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)>
		Protected m_SecurityGroupId As Int32

		<DataField("company_id"), Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Protected m_CompanyId As Int32

#End Region

#Region " Properties "

		Public Property SecurityGroupId() As Int32
			Get
				Return m_SecurityGroupId
			End Get
			Set(value As Int32)
				SetFieldValue(m_SecurityGroupId, value, "SecurityGroupId")
			End Set
		End Property
		Public Property CompanyId() As Int32
			Get
				Return m_CompanyId
			End Get
			Set(value As Int32)
				SetFieldValue(m_CompanyId, value, "CompanyId")
			End Set
		End Property

#End Region

	End Class

End Namespace
