' Represents one company type row as a serializable version object whose only own value is its id.
' The id is loaded from companytype_id when the object is constructed from a DataRow or
' DataRowView through GenericVersionObject.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class CompanyType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="CompanyTypeId")> _
        Private m_CompanyTypeId As Integer
#End Region

        ''' <summary>
        ''' Leaves CompanyTypeId at 0.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull or non-numeric value throws InvalidCastException through the implicit
            ' conversion to Integer.
            CompanyTypeId = dr("companytype_id")
        End Sub

        ''' <summary>
        ''' Value of the CompanyTypeId
        ''' </summary>
        Public Property CompanyTypeId() As Integer
            Get
                Return m_CompanyTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyTypeId = Value
            End Set
        End Property
    End Class
End Namespace
