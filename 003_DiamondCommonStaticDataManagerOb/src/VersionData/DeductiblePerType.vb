' Holds one deductible-per type id, filled from a DataRow by the override, with every constructor
' forwarding to GenericVersionObject.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class DeductiblePerType
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="DeductiblePerTypeId")> _
    Private m_DeductiblePerTypeId As Integer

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
        ' The value is narrowed implicitly to Integer, so the column must exist and hold a
        ' non-null whole number within Integer range.
        DeductiblePerTypeId = dr("deductiblepertype_id")
    End Sub
#End Region

#Region " Public Properties "
    Public Property DeductiblePerTypeId() As Integer
        Get
            Return m_DeductiblePerTypeId
        End Get
        Set(ByVal value As Integer)
            m_DeductiblePerTypeId = value
        End Set
    End Property
#End Region

End Class
End Namespace
