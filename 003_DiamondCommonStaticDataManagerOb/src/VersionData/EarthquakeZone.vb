' Represents an earthquake zone as a serializable versioned object that adds one integer id, read
' from a data row, to the base object.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EarthquakeZone
        Inherits GenericVersionObject

        ''' <summary>
        ''' Only this private field carries DataMember, so the id is serialized once under
        ''' EarthquakeZoneId and the public property is not serialized separately.
        ''' </summary>
        <DataMember(Name:="EarthquakeZoneId")> _
        Private m_EarthquakeZoneId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' No default is substituted: a missing earthquakezone_id column throws ArgumentException
        ''' and a DBNull value throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.EarthquakeZoneId = CType(dr("earthquakezone_id"), Integer)
        End Sub

        Public Property EarthquakeZoneId() As Integer
            Get
                Return m_EarthquakeZoneId
            End Get
            Set(ByVal value As Integer)
                m_EarthquakeZoneId = value
            End Set
        End Property

    End Class

End Namespace
