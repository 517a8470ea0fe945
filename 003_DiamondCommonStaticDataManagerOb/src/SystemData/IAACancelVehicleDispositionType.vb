' Wraps one IAA cancel vehicle-disposition row as a data-contract object. Beyond the base class's
' shared data, the only column read is the Integer iaacancelvehicledispositiontype_id, taken in
' the LoadObjectSpecificFromDataRow override.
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
    Public Class IAACancelVehicleDispositionType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The property has no DataMember, so the Name given here, not the field name, is what
        ''' clients see.
        ''' </summary>
        <DataMember(Name:="IAACancelVehicleDispositionTypeId")> _
        Private m_IAACancelVehicleDispositionTypeId As Integer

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
            ' A DBNull in this column throws InvalidCastException, so every row loaded must carry
            ' a non-null id.
            IAACancelVehicleDispositionTypeId = dr("iaacancelvehicledispositiontype_id")
        End Sub

        Public Property IAACancelVehicleDispositionTypeId() As Integer
            Get
                Return m_IAACancelVehicleDispositionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_IAACancelVehicleDispositionTypeId = Value
            End Set
        End Property

    End Class

End Namespace
