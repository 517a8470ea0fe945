' Represents one county available for claim litigation. It combines the base description data with
' a county id, the id of its state and a county name, all read from the row in
' LoadObjectSpecificFromDataRow.
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' ClaimLitigationCounty object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimLitigationCounty
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="CountyId")> Private m_CountyId As Integer
        ''' <summary>
        ''' Links the county to a state by id only; no state object is loaded here.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="StateId")> Private m_StateId As Integer
        <System.Runtime.Serialization.DataMember(Name:="CountyName")> Private m_CountyName As String

#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' A DataRowView is reduced to its Row before reaching the base constructor.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' county_id and state_id both go through CInt, so either being DBNull throws
            ' InvalidCastException.
            Me.CountyId = CInt(dr("county_id"))
            Me.StateId = CInt(dr("state_id"))
            ' ToString turns a DBNull countyname into an empty string instead of failing. After a
            ' row load CountyName is never Nothing, but it is Nothing on an object built with the
            ' parameterless constructor.
            Me.CountyName = dr("countyname").ToString
        End Sub

#End Region

#Region " Properties "

        Public Property CountyId() As Integer
            Get
                Return m_CountyId
            End Get
            Set(ByVal Value As Integer)
                m_CountyId = Value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                m_StateId = Value
            End Set
        End Property

        Public Property CountyName() As String
            Get
                Return m_CountyName
            End Get
            Set(ByVal Value As String)
                m_CountyName = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
