' Holds one lookup entry as a GenericVersionObject with an added integer id, loaded from a DataRow
' or DataRowView through the base constructors. The type-specific column is read in the override
' below.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ProtectiveDeviceConnectionType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ProtectiveDeviceConnectionTypeId")> _
        Private m_ProtectiveDeviceConnectionTypeId As Integer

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
        ''' Reads only "protectivedeviceconnectiontype_id"; any other columns on the row are the
        ''' base class's concern. A DBNull here throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ProtectiveDeviceConnectionTypeId = dr.Item("protectivedeviceconnectiontype_id")
        End Sub

        Public Property ProtectiveDeviceConnectionTypeId() As Integer
            Get
                Return Me.m_ProtectiveDeviceConnectionTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ProtectiveDeviceConnectionTypeId = value
            End Set
        End Property
    End Class
End Namespace
