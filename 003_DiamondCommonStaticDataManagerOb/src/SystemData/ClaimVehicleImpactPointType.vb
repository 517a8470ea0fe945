' Represents a claim vehicle impact point type, adding an id and an integer Zone to what
' GenericDescriptionSystemObject holds. The row constructors pass the row to the base, and the
' LoadObjectSpecificFromDataRow override copies both columns through properties that assign their
' fields directly, with no SetFieldValue call.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimVehicleImpactPointType
        Inherits GenericDescriptionSystemObject

#Region " Class Members "

        <DataMember(Name:="ClaimVehicleImpactPointTypeId")> Private m_ClaimVehicleImpactPointTypeId As Int32
        <DataMember(Name:="Zone")> Private m_Zone As Int32

#End Region

#Region " Constructor "

        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' A Nothing view throws NullReferenceException when Row is read.
        ''' </summary>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

#End Region

#Region " Method: LoadObjectSpecificFromDataRow "

        ''' <summary>
        ''' Reads the id before zone, so a DBNull in zone throws InvalidCastException after the id
        ''' has already been set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ClaimVehicleImpactPointTypeId = CType(dr("claimvehicleimpactpointtype_id"), Int32)
            Zone = CType(dr("zone"), Int32)

        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimVehicleImpactPointTypeId() As Int32
            Get
                Return m_ClaimVehicleImpactPointTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimVehicleImpactPointTypeId = Value
            End Set
        End Property

        Public Property Zone() As Int32
            Get
                Return m_Zone
            End Get
            Set(ByVal Value As Int32)
                m_Zone = Value
            End Set
        End Property

#End Region


    End Class
End Namespace
