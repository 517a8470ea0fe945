' Holds the id of a Basic Group II rate type in version data. The id is the only field this class
' adds; it is read once from a DataRow and serialized directly from m_BasicGroupIIRateTypeId.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BasicGroupIIRateType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BasicGroupIIRateTypeId")>
    Private m_BasicGroupIIRateTypeId As Integer
#End Region

#Region " Constructors "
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

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' CType accepts boxed numeric types such as Int16 or Decimal as well as Int32, but throws
        ' on DBNull.
        BasicGroupIIRateTypeId = CType(dr("basicgroupiiratetype_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BasicGroupIIRateTypeId() As Integer
        Get
            Return m_BasicGroupIIRateTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BasicGroupIIRateTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
