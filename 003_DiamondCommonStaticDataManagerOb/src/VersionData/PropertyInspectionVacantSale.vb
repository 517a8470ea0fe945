' Holds a property inspection vacant sale entry as a GenericVersionObject data contract with one
' integer id. The constructors that take a DataRow or DataRowView delegate to the base class, and
' the override copies propertyinspectionvacantsale_id into the id.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PropertyInspectionVacantSale : Inherits GenericVersionObject

    <DataMember(Name:="PropertyInspectionVacantSaleId")> Private m_PropertyInspectionVacantSaleId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    ''' <summary>
    ''' The column must be present and non-null; otherwise the indexer or the Integer conversion
    ''' throws.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PropertyInspectionVacantSaleId = dr("propertyinspectionvacantsale_id")
    End Sub


#Region "Properties"
    Public Property PropertyInspectionVacantSaleId() As Integer
        Get
            Return m_PropertyInspectionVacantSaleId
        End Get
        Set(ByVal Value As Integer)
            m_PropertyInspectionVacantSaleId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
