' Represents one certification type record as a versioned static-data object that can be built
' empty, from a DataRow or from a DataRowView, and serialized under a fixed data contract. The row
' constructors hand off to the base class. This class adds only the override that copies its five
' columns into its properties. Three setters route through a base helper, while the two id setters
' assign directly.
Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CertificationType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The data contract serializes these private fields directly, so deserialization sets them
        ''' without running the property setters. The Name values fix the wire names independently
        ''' of the property names.
        ''' </summary>
        <DataMember(Name:="CertificationTypeId")> Private m_CertificationTypeId As Integer
        <DataMember(Name:="IsCheckbox")> Private m_IsCheckbox As Boolean
        <DataMember(Name:="CertificationCategoryId")> Private m_CertificationCategoryId As Integer
        <DataMember(Name:="RowPosition")> Private m_RowPosition As Integer
        <DataMember(Name:="ColPosition")> Private m_ColPosition As Integer

#Region "Public Constructors..."
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Each column is converted implicitly to the property's type. A missing column throws, and
        ''' a DBNull value cannot convert to Integer or Boolean, so it throws as well.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CertificationTypeId = dr("certificationtype_id")
            IsCheckbox = dr("is_checkbox")
            CertificationCategoryId = dr("certificationcategory_id")
            RowPosition = dr("row_position")
            ColPosition = dr("col_position")
        End Sub

#Region "Properties"

        Public Property CertificationTypeId As Integer
            Get
                Return m_CertificationTypeId
            End Get
            Set(ByVal value As Integer)
                m_CertificationTypeId = value
            End Set
        End Property

        Public Property IsCheckbox As Boolean
            Get
                Return m_IsCheckbox
            End Get
            Set(ByVal value As Boolean)
                ' Passes the field, the new value, the property name and True to the base helper
                ' instead of assigning. RowPosition and ColPosition do the same, while
                ' CertificationTypeId and CertificationCategoryId store the value directly.
                MyBase.SetFieldValue2(Of Boolean)(m_IsCheckbox, value, "IsCheckbox", True)
            End Set
        End Property

        Public Property CertificationCategoryId As Integer
            Get
                Return m_CertificationCategoryId
            End Get
            Set(ByVal value As Integer)
                m_CertificationCategoryId = value
            End Set
        End Property

        Public Property RowPosition As Integer
            Get
                Return m_RowPosition
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue2(Of Integer)(m_RowPosition, value, "RowPosition", True)
            End Set
        End Property

        Public Property ColPosition As Integer
            Get
                Return m_ColPosition
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue2(Of Integer)(m_ColPosition, value, "ColPosition", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
