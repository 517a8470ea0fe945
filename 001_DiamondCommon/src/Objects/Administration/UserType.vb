' Holds one user type record (its id, department, description and a flag for defaulting notes to
' private) under the contract name AdministrationUserType. The constructor and the three
' serialization callbacks keep Description as String.Empty in memory, while a blank description
' goes out as an omitted member. Every property setter hands the field, the new value and the
' property name to the inherited SetFieldValue.
Imports System.Runtime.Serialization


Namespace Objects.Administration

    <Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="AdministrationUserType")>
	<Diamond.Common.Attributes.DataTable("Connection_Company", "usertype", "usertype_id", "usertype_id")>
	<Diamond.Common.Attributes.DataFieldMissing("pcadded_date", "added_date")>
	Public Class UserType
		Inherits InsTableObject


#Region "Constructor"
		Public Sub New()
            ' Starts non-null so Description reads as String.Empty before any serialization has
            ' run.
            m_Description = String.Empty
		End Sub
#End Region

#Region "Serialization Callbacks"

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Blank or whitespace text becomes Nothing so EmitDefaultValue:=False omits the
			' member; for example, a description of two spaces is not written at all.
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Runs after writing and turns the value nulled above back into String.Empty on the
			' sending instance.
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		<OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted Description arrives as Nothing, so this makes received objects match ones
            ' built by the constructor.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

#Region "Members"
        <Diamond.Common.Attributes.DataField("usertype_id")> _
		<DataMember(Name:="UserTypeId", EmitDefaultValue:=False)> _
		Protected m_UserTypeId As Integer

        <Diamond.Common.Attributes.DataField("department_id")> _
		<DataMember(Name:="DepartmentId", EmitDefaultValue:=False)> _
		Protected m_DepartmentId As Integer

		<Diamond.Common.Attributes.DataField("description")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<Diamond.Common.Attributes.DataField("default_notes_to_private")> _
		<DataMember(Name:="DefaultNotesToPrivate", EmitDefaultValue:=False)> _
		Protected m_DefaultNotesToPrivate As Boolean

#End Region

#Region "Public Properties"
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

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property DefaultNotesToPrivate() As Boolean
			Get
				Return m_DefaultNotesToPrivate
			End Get
			Set(value As Boolean)
				SetFieldValue(m_DefaultNotesToPrivate, value, "DefaultNotesToPrivate", True)
			End Set
		End Property
#End Region

	End Class

End Namespace
