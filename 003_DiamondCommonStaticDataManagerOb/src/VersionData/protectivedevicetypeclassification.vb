' Holds a lookup entry with two integers on top of GenericVersionObject: its own id and a
' ProtectiveDeviceTypeId, the same member name that ProtectiveDeviceType uses. Both ids are loaded
' from the row and serialized as separate data members.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ProtectiveDeviceTypeClassification
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ProtectiveDeviceTypeClassificationId")> _
        Private m_ProtectiveDeviceTypeClassificationId As Integer

        <DataMemberAttribute([Name]:="ProtectiveDeviceTypeId")> _
        Private m_ProtectiveDeviceTypeId As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Both columns must be present and non-null. If the second read throws, the first id has
        ''' already been assigned, which leaves the object half filled.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ProtectiveDeviceTypeClassificationId = dr.Item("protectivedevicetypeclassification_id")
            Me.ProtectiveDeviceTypeId = dr.Item("protectivedevicetype_id")
        End Sub

        Public Property ProtectiveDeviceTypeClassificationId() As Integer
            Get
                Return Me.m_ProtectiveDeviceTypeClassificationId
            End Get
            Set(ByVal value As Integer)
                Me.m_ProtectiveDeviceTypeClassificationId = value
            End Set
        End Property

        ''' <summary>
        ''' A plain setter with no cross-check against ProtectiveDeviceTypeClassificationId, so
        ''' callers can set the two ids independently.
        ''' </summary>
        Public Property ProtectiveDeviceTypeId() As Integer
            Get
                Return Me.m_ProtectiveDeviceTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ProtectiveDeviceTypeId = value
            End Set
        End Property
    End Class
End Namespace
