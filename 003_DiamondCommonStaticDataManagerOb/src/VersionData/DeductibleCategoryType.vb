' Holds a deductible category type id together with a coverage code id, both read from a DataRow
' by the override. The constructors forward to GenericVersionObject.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class DeductibleCategoryType
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="DeductibleCategoryTypeId")> _
    Private m_DeductibleCategoryTypeId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageCodeId")> _
    Private m_CoverageCodeId As Integer

#Region " Public Constructors "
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

#Region " Public LoadObjectSpecificFromDataRow "
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' Both columns are required here, whereas Deductible treats deductiblecategorytype_id as
        ' optional and falls back to 0. A missing column throws ArgumentException, and a DBNull
        ' throws InvalidCastException.
        DeductibleCategoryTypeId = dr("deductiblecategorytype_id")
        CoverageCodeId = dr("coveragecode_id")
    End Sub
#End Region

#Region " Public Properties "
    Public Property DeductibleCategoryTypeId() As Integer
        Get
            Return m_DeductibleCategoryTypeId
        End Get
        Set(ByVal value As Integer)
            m_DeductibleCategoryTypeId = value
        End Set
    End Property
    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal value As Integer)
            m_CoverageCodeId = value
        End Set
    End Property
#End Region

End Class
End Namespace
