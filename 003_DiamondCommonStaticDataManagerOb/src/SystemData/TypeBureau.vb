' Holds one type bureau row, with an id, a bureau text and a status id, on top of the description
' base. Both row constructors pass a DataRow to the base, and the override reads the three
' columns.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TypeBureau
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
            TypeBureauId = CType(dr("typebureau_id"), Integer)
            ' ToString yields an empty string for DBNull, while the two CType integer conversions
            ' around it throw InvalidCastException on DBNull.
            TypeBureau = dr("typebureau").ToString
            StatusId = CType(dr("status_id"), Integer)
        End Sub

        <DataMember(Name:="TypeBureauId")> Private m_TypeBureauId As Integer
        Public Property TypeBureauId() As Integer
            Get
                Return m_TypeBureauId
            End Get
            Set(ByVal value As Integer)
                m_TypeBureauId = value
            End Set
        End Property

        <DataMember(Name:="TypeBureau")> Private m_TypeBureau As String
        Public Property TypeBureau() As String
            Get
                Return m_TypeBureau
            End Get
            Set(ByVal value As String)
                m_TypeBureau = value
            End Set
        End Property

        <DataMember(Name:="StatusId")> Private m_StatusId As Integer
        ''' <summary>
        ''' StatusId is stored as a plain integer; nothing here maps it to a status object or checks
        ''' its range.
        ''' </summary>
        Public Property StatusId() As Integer
            Get
                Return m_StatusId
            End Get
            Set(ByVal value As Integer)
                m_StatusId = value
            End Set
        End Property

    End Class

End Namespace
