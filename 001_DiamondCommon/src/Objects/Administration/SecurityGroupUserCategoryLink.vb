' Represents one link between a security group and a user category. The two ids are its only data,
' and both setters pass through the inherited SetFieldValue.
Imports Diamond.Common.Attributes

Namespace Objects.Administration

	''' <summary>
	''' DataTable gets an empty third argument and lists securitygroup_id and usercategory_id in its
	''' column array, so the pair is named rather than a single id column. Either id left at 0 is
	''' omitted when the object is serialized.
	''' </summary>
	<Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "SecurityGroupUserCategoryLink", "", {"securitygroup_id", "usercategory_id"})>
	Public Class SecurityGroupUserCategoryLink
		Inherits InsTableObject

#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region " Data Members "

		<DataField("securitygroup_id"), Runtime.Serialization.DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)>
		Protected m_SecurityGroupId As Int32

		<DataField("usercategory_id"), Runtime.Serialization.DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)>
		Protected m_UserCategoryId As Int32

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
		Public Property UserCategoryId() As Int32
			Get
				Return m_UserCategoryId
			End Get
			Set(value As Int32)
				SetFieldValue(m_UserCategoryId, value, "UserCategoryId")
			End Set
		End Property

#End Region

	End Class

End Namespace
