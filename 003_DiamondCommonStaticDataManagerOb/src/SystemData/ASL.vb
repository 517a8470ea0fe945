' Maps one asl row to three settable values: an integer id, the asl text and an integer status id.
' These sit alongside the GenericDescriptionSystemObject base. The constructors forward the row to
' the base, and LoadObjectSpecificFromDataRow copies the three columns through the property
' setters.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ASL
        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="AslId")> Private m_AslId As Integer
        <DataMember(Name:="Asl")> Private m_Asl As String
        ''' <summary>
        ''' A plain integer copied from status_id; nothing in this class interprets it.
        ''' </summary>
        <DataMember(Name:="StatusId")> Private m_StatusId As Integer

#Region "   Constructors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "   Private/Protected Methods"
        ''' <summary>
        ''' Uses the setters, not the fields. The asl column goes through ToString, so a DBNull
        ''' there does not throw. asl_id and status_id rely on implicit conversion to Integer and
        ''' throw InvalidCastException on DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            AslId = dr("asl_id")
            Asl = dr("asl").ToString
            StatusId = dr("status_id")
        End Sub
#End Region

#Region "  Public properties "
        Public Property AslId() As Integer
            Get
                Return m_AslId
            End Get
            Set(ByVal value As Integer)
                m_AslId = value
            End Set
        End Property
        Public Property Asl() As String
            Get
                Return m_Asl
            End Get
            Set(ByVal value As String)
                m_Asl = value
            End Set
        End Property
        Public Property StatusId() As Integer
            Get
                Return m_StatusId
            End Get
            Set(ByVal value As Integer)
                m_StatusId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
