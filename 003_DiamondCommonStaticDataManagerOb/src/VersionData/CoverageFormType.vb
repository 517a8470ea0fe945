' Holds a single coverage form type id that the override reads from a DataRow; the constructors
' only pass their input to GenericVersionObject.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CoverageFormType
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageFormTypeId")> _
    Private m_CoverageFormTypeId As Integer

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
        ' The column value is converted implicitly to Integer, so the coverageformtype_id column
        ' must exist and must not hold DBNull.
        CoverageFormTypeId = dr("coverageformtype_id")
    End Sub
#End Region

#Region " Public Properties "
    Public Property CoverageFormTypeId() As Integer
        Get
            Return m_CoverageFormTypeId
        End Get
        Set(ByVal value As Integer)
            m_CoverageFormTypeId = value
        End Set
    End Property
#End Region

End Class
End Namespace
