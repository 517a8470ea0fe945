' Represents a claim body type record as a versioned static-data object that carries its own id
' plus two vehicle type ids. These are loaded from row columns with Convert.ToInt32 and serialized
' by data contract. Unlike the other types here, its fields are Protected, so derived classes can
' read and write them directly.
Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
        Public Class ClaimBodyType
        Inherits GenericVersionObject

        ''' <summary>
        ''' EmitDefaultValue False leaves a zero id out of the serialized output. A reader still
        ''' gets zero back, because the field defaults to zero when the member is absent.
        ''' </summary>
        <DataMember(Name:="ClaimBodyTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimBodyTypeId As Int32

        <DataMember(Name:="ACDVehicleTypeId", EmitDefaultValue:=False)> _
         Protected m_ACDVehicleTypeId As Int32

        <DataMember(Name:="IAAVehicleTypeId", EmitDefaultValue:=False)> _
        Protected m_IAAVehicleTypeId As Int32


#Region "Public Constructors..."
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

        ''' <summary>
        ''' Convert.ToInt32 throws on DBNull, so each of the three columns needs a value.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimBodyTypeId = Convert.ToInt32(dr.Item("claimbodytype_id"))
            ACDVehicleTypeId = Convert.ToInt32(dr.Item("acdvehicletype_id"))
            IAAVehicleTypeId = Convert.ToInt32(dr.Item("iaavehicletype_id"))
        End Sub

#Region "Properties"

        Public Property ClaimBodyTypeId As Integer
            Get
                Return m_ClaimBodyTypeId
            End Get
            Set(value As Integer)
                m_ClaimBodyTypeId = value
            End Set
        End Property

        Public Property ACDVehicleTypeId As Integer
            Get
                Return m_ACDVehicleTypeId
            End Get
            Set(value As Integer)
                m_ACDVehicleTypeId = value
            End Set
        End Property

        Public Property IAAVehicleTypeId As Integer
            Get
                Return m_IAAVehicleTypeId
            End Get
            Set(value As Integer)
                m_IAAVehicleTypeId = value
            End Set
        End Property

#End Region

    End Class


End Namespace
