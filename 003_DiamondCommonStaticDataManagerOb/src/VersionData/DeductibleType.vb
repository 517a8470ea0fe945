' Holds a single deductible type id loaded by the override from a DataRow; the constructors only
' forward to GenericVersionObject.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class DeductibleType
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="DeductibleTypeId")> _
    Private m_DeductibleTypeId As Integer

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
        ' A missing deductibletype_id column throws ArgumentException, and a DBNull value throws
        ' InvalidCastException during the implicit Integer conversion.
        DeductibleTypeId = dr("deductibletype_id")
    End Sub
#End Region

#Region " Public Properties "
    Public Property DeductibleTypeId() As Integer
        Get
            Return m_DeductibleTypeId
        End Get
        Set(ByVal value As Integer)
            m_DeductibleTypeId = value
        End Set
    End Property
#End Region

End Class
End Namespace
