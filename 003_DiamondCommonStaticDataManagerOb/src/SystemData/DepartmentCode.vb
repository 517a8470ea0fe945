' Represents a department code row with an integer id, two descriptions, the code itself and a
' print code, in addition to the description inherited from GenericDescriptionSystemObject. The
' row constructors give the base a DataRow, and LoadObjectSpecificFromDataRow then reads five
' columns using Convert calls throughout.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    Public Class DepartmentCode
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"
        <DataMember(Name:="DepartmentCodeId")>
        Private m_DepartmentCodeId As Integer

        <DataMember(Name:="Description1")>
        Private m_Description1 As String

        <DataMember(Name:="Description2")>
        Private m_Description2 As String

        ''' <summary>
        ''' The wire name is DepartmentCode, the name of the property that reads this field.
        ''' Clients see only the wire name.
        ''' </summary>
        <DataMember(Name:="DepartmentCode")>
        Private m_DepartmentCode As String

        <DataMember(Name:="PrintCode")>
        Private m_PrintCode As String
#End Region

#Region "Public Properties"
        Public Property DepartmentCodeId() As Integer
            Get
                Return m_DepartmentCodeId
            End Get
            Set(ByVal value As Integer)
                m_DepartmentCodeId = value
            End Set
        End Property

        Public Property Description1() As String
            Get
                Return m_Description1
            End Get
            Set(ByVal value As String)
                m_Description1 = value
            End Set
        End Property

        Public Property Description2() As String
            Get
                Return m_Description2
            End Get
            Set(ByVal value As String)
                m_Description2 = value
            End Set
        End Property

        Public Property DepartmentCode() As String
            Get
                Return m_DepartmentCode
            End Get
            Set(ByVal value As String)
                m_DepartmentCode = value
            End Set
        End Property

        Public Property PrintCode() As String
            Get
                Return m_PrintCode
            End Get
            Set(ByVal value As String)
                m_PrintCode = value
            End Set
        End Property

#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Convert.ToString turns a null in dscr_1, dscr_2, department_code or print_code into an
        ''' empty string, so those four never fail on null. Only departmentcode_id, read with
        ''' Convert.ToInt32, throws an InvalidCastException on a null.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Convert.ToInt32 also accepts a numeric string, so a column holding "42" loads as 42,
            ' while "4.2" raises a FormatException.
            DepartmentCodeId = Convert.ToInt32(dr("departmentcode_id"))
            Description1 = Convert.ToString(dr("dscr_1"))
            Description2 = Convert.ToString(dr("dscr_2"))
            ' Me. makes DepartmentCode name the property rather than the class of the same name,
            ' so the assignment goes to this instance's field.
            Me.DepartmentCode = Convert.ToString(dr("department_code"))
            PrintCode = Convert.ToString(dr("print_code"))
        End Sub
    End Class
End Namespace
