' Pairs a user company-branch-department-user-type row id with the display names of its company,
' branch, department and user type. The class has no DataContract, DataField or serialization
' callbacks, so its strings keep whatever value was last assigned, including Nothing. Every setter
' passes the value and the property name through SetFieldValue.
Namespace Objects.Administration

    <Serializable, _
    System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1035:ICollectionImplementationsHaveStronglyTypedMembers")> _
    Public Class CBDUsertypeDescriptions : Inherits InsObject

#Region "Member"

        Protected m_UsersCompanyBranchDeptUserTypeID As Integer

        ''' <summary>
        ''' No initializer, so this and the other name fields are Nothing on a new instance until
        ''' they are assigned.
        ''' </summary>
        Protected m_CompanyName As String

        Protected m_BranchName As String

        Protected m_DepartmentName As String

        Protected m_Usertype As String

#End Region 'Member

#Region "Properties"

        Public Property UsersCompanyBranchDeptUserTypeID() As Integer
            Get
                Return m_UsersCompanyBranchDeptUserTypeID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UsersCompanyBranchDeptUserTypeID, value, "UsersCompanyBranchDeptUserTypeID")
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyName, value, "CompanyName")
            End Set
        End Property

        Public Property BranchName() As String
            Get
                Return m_BranchName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BranchName, value, "BranchName")
            End Set
        End Property

        Public Property DepartmentName() As String
            Get
                Return m_DepartmentName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DepartmentName, value, "DepartmentName")
            End Set
        End Property

        ''' <summary>
        ''' The field is spelled m_Usertype, while both the property and the literal passed to
        ''' SetFieldValue use UserType.
        ''' </summary>
        Public Property UserType() As String
            Get
                Return m_Usertype
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Usertype, value, "UserType")
            End Set
        End Property

#End Region 'Properties

    End Class 'CBDUserTypeDescriptions

End Namespace
