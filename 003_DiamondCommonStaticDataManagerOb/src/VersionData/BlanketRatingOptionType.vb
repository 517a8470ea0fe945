' Holds a blanket rating option type id in version data, the single value this class adds to
' GenericVersionObject. It is set from a DataRow or through the property and serialized from the
' private field.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BlanketRatingOptionType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BlanketRatingOptionTypeId")>
    Private m_BlanketRatingOptionTypeId As Integer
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
        ' Column names match without regard to case, but the column must exist and hold a number
        ' for CType to succeed.
        BlanketRatingOptionTypeId = CType(dr("blanketratingoptiontype_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BlanketRatingOptionTypeId() As Integer
        Get
            Return m_BlanketRatingOptionTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BlanketRatingOptionTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
