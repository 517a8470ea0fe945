' Records which user type a user holds for a given company, branch and department, one row per
' combination, keyed by its own id column in the DataTable attribute. Every member is an Integer
' routed through SetFieldValue with its property name. Because no member is a string or a date,
' the class needs no serialization callbacks. With EmitDefaultValue:=False any id left at zero is
' omitted when written and comes back as zero when read.
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports Newtonsoft.Json.Linq
Imports Ralrolor.Objects.ValueTypes
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Administration

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "UsersCompanyBranchDeptUserType", "userscompanybranchdeptusertype_id", "userscompanybranchdeptusertype_id")>
	<DataFieldMissing("added_date")>
	Public Class UsersCompanyBranchDeptUserType
		Inherits InsTableObject

#Region "Constructor"
		Public Sub New()

		End Sub
#End Region


#Region "Members"
		''' <summary>
		''' This column is named twice in the DataTable attribute above, so renaming it means
		''' changing both places as well as this DataField.
		''' </summary>
		<DataField("userscompanybranchdeptusertype_id")> _
		<DataMember(Name:="UsersCompanyBranchDeptUserTypeId", EmitDefaultValue:=False)> _
		Protected m_UsersCompanyBranchDeptUserTypeId As Integer

		''' <summary>
		''' Column users_id becomes the contract member UsersId; serialized peers match on the
		''' contract names, so keep those stable when renaming properties.
		''' </summary>
		<DataField("users_id")> _
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Protected m_UsersId As Integer

		<DataField("usertype_id")> _
		<DataMember(Name:="UserTypeId", EmitDefaultValue:=False)> _
		Protected m_UserTypeId As Integer

		<DataField("department_id")> _
		<DataMember(Name:="DepartmentId", EmitDefaultValue:=False)> _
		Protected m_DepartmentId As Integer

		<DataField("branch_id")> _
		<DataMember(Name:="BranchId", EmitDefaultValue:=False)> _
		Protected m_BranchId As Integer

		<DataField("company_id")> _
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
		Protected m_CompanyId As Integer
#End Region

#Region "Public Properties"

		Public Property UsersCompanyBranchDeptUserTypeId() As Integer
			Get
				Return m_UsersCompanyBranchDeptUserTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_UsersCompanyBranchDeptUserTypeId, value, "UsersCompanyBranchDeptUserTypeId", True)
			End Set
		End Property

		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				SetFieldValue(m_UsersId, value, "UsersId", True)
			End Set
		End Property

		Public Property UserTypeId() As Integer
			Get
				Return m_UserTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_UserTypeId, value, "UserTypeId", True)
			End Set
		End Property

		Public Property DepartmentId() As Integer
			Get
				Return m_DepartmentId
			End Get
			Set(value As Integer)
				SetFieldValue(m_DepartmentId, value, "DepartmentId", True)
			End Set
		End Property

		Public Property BranchId() As Integer
			Get
				Return m_BranchId
			End Get
			Set(value As Integer)
				SetFieldValue(m_BranchId, value, "BranchId", True)
			End Set
		End Property

		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(value As Integer)
				SetFieldValue(m_CompanyId, value, "CompanyId", True)
			End Set
		End Property

#End Region

	End Class

End Namespace
