' Wraps one integer id read from the livestocktype_id column of a DataRow, and all three
' constructors delegate to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LivestockType
        Inherits GenericVersionObject

#Region "Member Variables"
        <DataMember(Name:="LivestockTypeId")> _
        Private m_LivestockTypeId As Integer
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

#Region " Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A missing livestocktype_id column makes the DataRow indexer throw ArgumentException,
            ' and a DBNull value makes CInt throw InvalidCastException; in either case nothing is
            ' assigned.
            LivestockTypeId = CInt(dr("livestocktype_id"))
        End Sub
#End Region

        ''' <summary>
        ''' A class property with no access modifier is Public, so callers can overwrite the loaded
        ''' id freely.
        ''' </summary>
        Property LivestockTypeId() As Integer
            Get
                Return m_LivestockTypeId
            End Get
            Set(ByVal value As Integer)
                m_LivestockTypeId = value
            End Set
        End Property

    End Class
End Namespace
