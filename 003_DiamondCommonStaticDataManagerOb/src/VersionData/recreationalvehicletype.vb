' Represents one lookup row as a GenericVersionObject with an integer id. Its contract member name
' "RecVehicleTypeId" matches the property but is shorter than the class name.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RecreationalVehicleType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RecVehicleTypeId")> _
        Private m_RecVehicleTypeId As Integer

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
        ''' Implicit conversion to Integer; DBNull or a missing column aborts the load with an
        ''' exception.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RecVehicleTypeId = dr.Item("recvehicletype_id")
        End Sub

        Public Property RecVehicleTypeId() As Integer
            Get
                Return Me.m_RecVehicleTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RecVehicleTypeId = value
            End Set
        End Property
    End Class
End Namespace
