' Holds one CTR breakout type id, filled from a DataRow by the LoadObjectSpecificFromDataRow
' override, while each constructor forwards its input to GenericVersionObject.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CTRBreakoutType
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="CTRBreakoutTypeId")> _
    Private m_CTRBreakoutTypeId As Short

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
        ' CByte requires the stored value to lie between 0 and 255 before it widens into the
        ' Short, so 7 loads as 7. A value of 300 or a negative value throws OverflowException.
        CTRBreakoutTypeId = CByte(dr("ctrbreakouttype_id"))
    End Sub
#End Region

#Region " Public Properties "
    Public Property CTRBreakoutTypeId() As Short
        Get
            Return m_CTRBreakoutTypeId
        End Get
        Set(ByVal value As Short)
            m_CTRBreakoutTypeId = value
        End Set
    End Property
#End Region

End Class
End Namespace
