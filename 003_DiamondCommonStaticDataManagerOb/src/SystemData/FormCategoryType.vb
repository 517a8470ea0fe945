' Holds a form category type id and its base category type id, both read from a data row. All
' three constructors end in the base constructor; the view constructor passes its underlying Row.
' The override fills the two ids, and the DataMember fields fix their serialized names.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()>
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class FormCategoryType
        Inherits GenericDescriptionSystemObject

#Region " Constructors "
        Public Sub New()
            MyBase.new()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Both columns are required. A missing column raises ArgumentException, and DBNull raises
        ''' InvalidCastException from CType.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            FormCategoryTypeId = CType(dr("formcategorytype_id"), Integer)
            BaseFormCategoryTypeId = CType(dr("baseformcategorytype_id"), Integer)
        End Sub

#End Region
        ' Properties
        <DataMember(Name:="FormCategoryTypeId")> _
        Private m_FormCategoryTypeId As Integer

        Public Property FormCategoryTypeId() As Integer
            Get
                Return m_FormCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_FormCategoryTypeId = value
            End Set
        End Property

        <DataMember(Name:="BaseFormCategoryTypeId")> _
        Private m_BaseFormCategoryTypeId As Integer

        Public Property BaseFormCategoryTypeId() As Integer
            Get
                Return m_BaseFormCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_BaseFormCategoryTypeId = value
            End Set
        End Property
    End Class
End Namespace
