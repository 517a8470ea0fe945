' Holds one time zone row as a serializable object with an id, an offset from UTC, an
' abbreviation, a daylight-saving flag and a standard time name. The override reads these five
' columns after either row constructor hands the row to the description base.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class [TimeZone]
            Inherits GenericDescriptionSystemObject

            Public Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal drv As System.Data.DataRowView)
                MyBase.New(drv.Row)
            End Sub

            Public Sub New(ByVal dr As System.Data.DataRow)
                MyBase.New(dr)
            End Sub

            Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
                TimeZoneId = CType(dr("timezone_id"), Integer)
                ' Decimal keeps fractional offsets exactly, so an offset stored as 5.5 reads back
                ' as 5.5 rather than a rounded value; DBNull throws InvalidCastException.
                UTCOffset = CType(dr("utc_offset"), Decimal)
                ' Convert.ToString turns DBNull into an empty string, so a missing abbreviation or
                ' standard name loads as empty instead of failing.
                Abbreviation = Convert.ToString(dr("abbreviation"))
                ' Convert.ToBoolean treats any nonzero number as True and throws on DBNull.
                IsDSTAffected = Convert.ToBoolean(dr("is_dst_affected"))
                ' Read from the standard_time_name column; the name is kept only as text and is
                ' not resolved against the system's time zone data.
                StandardTimeZoneName = Convert.ToString(dr("standard_time_name"))
            End Sub

        <DataMember(Name:="TimeZoneId")> Private m_TimeZoneId As Integer
        Public Property TimeZoneId() As Integer
            Get
                Return m_TimeZoneId
            End Get
            Set(ByVal value As Integer)
                m_TimeZoneId = value
            End Set
        End Property

        <DataMember(Name:="UTCOffset")> Private m_UTCOffset As Decimal
        Public Property UTCOffset() As Decimal
            Get
                Return m_UTCOffset
            End Get
            Set(ByVal value As Decimal)
                m_UTCOffset = value
            End Set
        End Property

        <DataMember(Name:="Abbreviation")> Private m_Abbreviation As String
        Public Property Abbreviation() As String
            Get
                Return m_Abbreviation
            End Get
            Set(ByVal value As String)
                m_Abbreviation = value
            End Set
        End Property

        <DataMember(Name:="IsDSTAffected")> Private m_IsDSTAffected As Boolean
        Public Property IsDSTAffected() As Boolean
            Get
                Return m_IsDSTAffected
            End Get
            Set(ByVal value As Boolean)
                m_IsDSTAffected = value
            End Set
        End Property

            <DataMember(Name:="StandardTimeZoneName")> Private m_StandardTimeZoneName As String
            Public Property StandardTimeZoneName() As String
                Get
                    Return m_StandardTimeZoneName
                End Get
                Set(ByVal value As String)
                    m_StandardTimeZoneName = value
                End Set
            End Property

    End Class
End Namespace
