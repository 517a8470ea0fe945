' Turns one gear-type database row into a serializable object. Each constructor passes the row to
' the base class, and the LoadObjectSpecificFromDataRow override adds the Byte geartype_id on top
' of the shared description fields.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports System.Data.SqlClient
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class GearType : Inherits GenericDescriptionSystemObject

        <DataMember(Name:="GearTypeId")> _
        Private m_GearTypeId As Byte

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The Object taken from the row is implicitly converted to Byte. A DBNull throws
            ' InvalidCastException, and an id of 300 throws OverflowException instead of wrapping
            ' to 44.
            GearTypeId = dr("geartype_id")
        End Sub

        Public Property GearTypeId() As Byte
            Get
                Return m_GearTypeId
            End Get
            Set(ByVal value As Byte)
                m_GearTypeId = value
            End Set
        End Property

    End Class

End Namespace
