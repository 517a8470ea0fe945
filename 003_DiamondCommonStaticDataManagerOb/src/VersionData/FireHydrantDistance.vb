' Holds one fire hydrant distance row as a serializable version object with an Integer id and a
' minimum and maximum distance. LoadObjectSpecificFromDataRow requires the id but maps a NULL
' bound to -1, so either end of the range can be open.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FireHydrantDistance
        Inherits GenericVersionObject

        <System.Runtime.Serialization.DataMember(Name:="FireHydrantDistanceId")> _
        Private m_FireHydrantDistanceId As Integer

        ''' <summary>
        ''' After a row load, -1 here means the distance_minimum column was NULL, while 0 is a real
        ''' stored value.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DistanceMinimum")> _
        Private m_DistanceMinimum As Integer

        <System.Runtime.Serialization.DataMember(Name:="DistanceMaximum")> _
        Private m_DistanceMaximum As Integer

#Region "Constructors"

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            FireHydrantDistanceId = CInt(dr("firehydrantdistance_id"))
            ' Checking IsDBNull before CInt avoids the InvalidCastException that a NULL column
            ' would raise; for example, a row with a NULL minimum and a maximum of 500 loads as -1
            ' and 500.
            If IsDBNull(dr("distance_minimum")) Then
                DistanceMinimum = -1
            Else
                DistanceMinimum = CInt(dr("distance_minimum"))
            End If
            If IsDBNull(dr("distance_maximum")) Then
                ' Writes the field directly rather than through DistanceMaximum; the setter only
                ' assigns, so the result is the same.
                m_DistanceMaximum = -1
            Else
                m_DistanceMaximum = CInt(dr("distance_maximum"))
            End If
        End Sub

#Region "Public Properties"

        Public Property FireHydrantDistanceId() As Integer
            Get
                Return m_FireHydrantDistanceId
            End Get
            Set(ByVal value As Integer)
                m_FireHydrantDistanceId = value
            End Set
        End Property

        Public Property DistanceMinimum() As Integer
            Get
                Return m_DistanceMinimum
            End Get
            Set(ByVal value As Integer)
                m_DistanceMinimum = value
            End Set
        End Property

        Public Property DistanceMaximum() As Integer
            Get
                Return m_DistanceMaximum
            End Get
            Set(ByVal value As Integer)
                m_DistanceMaximum = value
            End Set
        End Property

#End Region

    End Class

End Namespace
