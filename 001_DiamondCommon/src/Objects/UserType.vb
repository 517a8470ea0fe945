' Describes a user type within a department as a serializable object, together with company,
' branch and user ids, a combined users-company-branch-department-user-type id, and a flag for
' default private notes. The first four fields also carry DataField column names; the other four
' carry only data contract names. Setters pass each change, with the property name, to the
' inherited SetFieldValue. Description is set to Nothing before writing so an empty one is
' omitted, then set back to String.Empty after writing or reading.
Imports System.Runtime.Serialization

Namespace Objects

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class UserType
        Inherits InsObject

        ''' <summary>
        ''' The DataField names are snake-case column names separate from the Pascal-case DataMember
        ''' names, so renaming one does not change the other.
        ''' </summary>
        <Attributes.DataField("department_id")>
        <DataMember(EmitDefaultValue:=False, Name:="DepartmentId")>
        Protected m_DepartmentId As Integer

        <Attributes.DataField("description")>
        <DataMember(EmitDefaultValue:=False, Name:="Description")>
        Protected m_Description As String

        <Attributes.DataField("usertype_id")>
        <DataMember(EmitDefaultValue:=False, Name:="UserTypeId")>
        Protected m_UserTypeId As Integer

        <Attributes.DataField("default_notes_to_private")>
        <DataMember(EmitDefaultValue:=False, Name:="DefaultNotesToPrivate")>
        Protected m_DefaultNotesToPrivate As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="CompanyId")>
        Protected m_CompanyId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="BranchId")>
        Protected m_BranchId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="UsersId")>
        Protected m_UsersId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="UsersCompanyBranchDeptUserTypeId")>
        Protected m_UsersCompanyBranchDeptUserTypeId As Integer

        Public Sub New()
            ' Set in the constructor, which does not run when an instance is deserialized; that is
            ' why OnDeserializedMethod also supplies the empty-string default.
            m_Description = String.Empty
        End Sub

        Public Property DepartmentId() As Integer
            Get
                Return m_DepartmentId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DepartmentId, Value, "DepartmentId")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description")
            End Set
        End Property

        Public Property UserTypeId() As Integer
            Get
                Return m_UserTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UserTypeId, Value, "UserTypeId")
            End Set
        End Property

        Public Property DefaultNotesToPrivate() As Boolean
            Get
                Return m_DefaultNotesToPrivate
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_DefaultNotesToPrivate, Value, "DefaultNotesToPrivate")
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CompanyId, Value, "CompanyId")
            End Set
        End Property

        Public Property BranchId() As Integer
            Get
                Return m_BranchId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BranchId, Value, "BranchId")
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersId, Value, "UsersId")
            End Set
        End Property

        Public Property UsersCompanyBranchDeptUserTypeId() As Integer
            Get
                Return m_UsersCompanyBranchDeptUserTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersCompanyBranchDeptUserTypeId, Value, "UsersCompanyBranchDeptUserTypeId")
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Nothing is a string's default, so EmitDefaultValue False omits the element; a
            ' description of "" or "   " is not written at all.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after writing so callers still see a non-null Description; whitespace-only text
            ' such as "   " comes back as String.Empty.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A missing Description element leaves the field Nothing; this restores the
            ' empty-string value the constructor would have set.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
    End Class
End Namespace
