Option Explicit On 
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record for an underwriting tab control type. It holds its own id, a tab id, a
    ''' parent id and a classification type category id.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UnderwritingTabControlType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer builds instances without running constructors, so setup added
            ' here never runs for deserialized objects.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor that takes a System.Data.DataRowView object and 
        ''' dumps the data to the matching fields in the object.
        ''' </summary>
        ''' <param name="drv">A System.Data.DataRowView representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor that takes a System.Data.DataRow object and 
        ''' dumps the data to the matching fields in the object.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Load from DataRow is specific to the UnderwritingTabControlType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Columns are read in order. If a later one fails, the properties set before it keep
            ' their values.
            Me.UnderwritingTabControlTypeId = CType(dr("underwritingtabcontroltype_id"), Integer)
            Me.TabId = CType(dr("tab_id"), Integer)
            ' A NULL parent_id throws InvalidCastException, so every row must carry a parent
            ' value.
            Me.ParentId = CType(dr("parent_id"), Integer)
            ' Convert.ToInt32 accepts any numeric column type and rounds fractions to even, so 1.5
            ' gives 2 and 2.5 gives 2. It throws on NULL or out of range values.
            Me.ClassificationTypeCategoryId = Convert.ToInt32(dr("classificationtypecategory_id"))
        End Sub

#End Region 'Constructors

#Region " Properties "

        <DataMember(Name:="UnderwritingTabControlTypeId")> _
        Private m_UnderwritingTabControlTypeId As Integer

        Public Property UnderwritingTabControlTypeId() As Integer
            Get
                Return Me.m_UnderwritingTabControlTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_UnderwritingTabControlTypeId = value
            End Set
        End Property

        <DataMember(Name:="TabId")> _
        Private m_TabId As Integer

        Public Property TabId() As Integer
            Get
                Return Me.m_TabId
            End Get
            Set(ByVal value As Integer)
                Me.m_TabId = value
            End Set
        End Property

        <DataMember(Name:="ParentId")> _
        Private m_ParentId As Integer

        Public Property ParentId() As Integer
            Get
                Return Me.m_ParentId
            End Get
            Set(ByVal value As Integer)
                Me.m_ParentId = value
            End Set
        End Property

        <DataMember(Name:="ClassificationTypeCategoryId")> _
        Private m_ClassificationTypeCategoryId As Int32

        Public Property ClassificationTypeCategoryId() As Int32
            Get
                Return Me.m_ClassificationTypeCategoryId
            End Get
            Set(ByVal value As Int32)
                Me.m_ClassificationTypeCategoryId = value
            End Set
        End Property
#End Region 'Properties


    End Class 'UnderwritingTabControlType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
