' Describes an automatic increase percent option in version data and ties it to a coverage code
' through CoverageCodeId. Both ids are read from a DataRow in LoadObjectSpecificFromDataRow. They
' are serialized straight from their private fields, so the properties are skipped during data
' contract round trips.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class AutomaticIncreasePercentType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="AutomaticIncreasePercentTypeId")> _
    Private m_AutomaticIncreasePercentTypeId As Integer
    <DataMember(Name:="CoverageCodeId")> _
    Private m_CoverageCodeId As Integer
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
        AutomaticIncreasePercentTypeId = CType(dr("automaticincreasepercenttype_id"), Integer)
        ' A DBNull coverage code is not defaulted to 0; CType throws, so the row must supply a
        ' value. The percent type id above has already been set by that point.
        CoverageCodeId = CType(dr("coveragecode_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property AutomaticIncreasePercentTypeId() As Integer
        Get
            Return m_AutomaticIncreasePercentTypeId
        End Get
        Set(value As Integer)
            m_AutomaticIncreasePercentTypeId = value
        End Set
    End Property

    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(value As Integer)
            m_CoverageCodeId = value
        End Set
    End Property
#End Region

End Class
End Namespace
