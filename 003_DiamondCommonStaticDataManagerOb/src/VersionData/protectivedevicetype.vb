' Represents one lookup row as a GenericVersionObject with one extra integer id, built from a
' DataRow or DataRowView via the base constructors.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ProtectiveDeviceType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Private, yet still part of the data contract through DataMemberAttribute; the property
        ''' below exposes it without any check on the value.
        ''' </summary>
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
        ''' Implicitly converts the row value to Integer, so DBNull throws rather than defaulting.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ProtectiveDeviceTypeId = dr.Item("protectivedevicetype_id")
        End Sub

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
