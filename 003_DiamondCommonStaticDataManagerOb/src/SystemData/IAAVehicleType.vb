' Holds one IAA vehicle-type row. The row goes to the base class through the constructors, and
' LoadObjectSpecificFromDataRow adds the Integer iaavehicletype_id.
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
    Public Class IAAVehicleType : Inherits GenericDescriptionSystemObject

        <DataMember(Name:="IAAVehicleTypeId")> _
        Private m_IAAVehicleTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Loading from a view reads its underlying Row, so any filter or sort on the view has no
        ''' effect on the values read.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Under VB conversion rules a numeric string such as "12" becomes 12. DBNull or
            ' non-numeric text throws InvalidCastException.
            IAAVehicleTypeId = dr("iaavehicletype_id")
        End Sub

        Public Property IAAVehicleTypeId() As Integer
            Get
                Return m_IAAVehicleTypeId
            End Get
            Set(ByVal Value As Integer)
                m_IAAVehicleTypeId = Value
            End Set
        End Property

    End Class

End Namespace
