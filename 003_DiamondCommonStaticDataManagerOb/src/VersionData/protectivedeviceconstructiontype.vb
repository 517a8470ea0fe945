' Turns one lookup row into a serializable GenericVersionObject that also carries an integer id.
' The parameterless constructor leaves that id at 0; the row constructors pass the row to the
' base.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ProtectiveDeviceConstructionType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ProtectiveDeviceConstructionTypeId")> _
        Private m_ProtectiveDeviceConstructionTypeId As Integer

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
        ''' The column name is fixed, so a query that returns the id under another alias fails here
        ''' with ArgumentException from DataRow.Item.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ProtectiveDeviceConstructionTypeId = dr.Item("protectivedeviceconstructiontype_id")
        End Sub

        Public Property ProtectiveDeviceConstructionTypeId() As Integer
            Get
                Return Me.m_ProtectiveDeviceConstructionTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ProtectiveDeviceConstructionTypeId = value
            End Set
        End Property
    End Class
End Namespace
