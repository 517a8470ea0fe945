' Holds one credit factor type id, loaded by the override from a DataRow, with all three
' constructors forwarding to GenericVersionObject.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CreditFactorType
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="CreditFactorTypeId")> _
    Private m_CreditFactorTypeId As Integer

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
        ' The creditfactortype_id column is required and must be non-null. Otherwise the row
        ' indexer or the implicit Integer conversion throws.
        CreditFactorTypeId = dr("creditfactortype_id")
    End Sub
#End Region

#Region " Public Properties "
    Public Property CreditFactorTypeId() As Integer
        Get
            Return m_CreditFactorTypeId
        End Get
        Set(ByVal value As Integer)
            m_CreditFactorTypeId = value
        End Set
    End Property
#End Region

End Class
End Namespace
