' Maps a territory group row to a serializable object with an integer id and three text values:
' state, code and tier. The data constructors give the row to GenericVersionObject and the
' override copies all four columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class TerritoryGroup
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            TerritoryGroupId = CInt(dr("territorygroup_id"))
            ' These three use ToString, so DBNull becomes an empty string instead of throwing;
            ' only territorygroup_id can fail on DBNull.
            State = dr("state").ToString
            Code = dr("code").ToString
            ' Tier is stored as text, so comparing tiers compares strings: "10" sorts before "9".
            Tier = dr("tier").ToString
        End Sub

        <DataMember(Name:="TerritoryGroupId")> Private m_TerritoryGroupId As Integer
        Public Property TerritoryGroupId() As Integer
            Get
                Return m_TerritoryGroupId
            End Get
            Set(ByVal value As Integer)
                m_TerritoryGroupId = value
            End Set
        End Property

        ''' <summary>
        ''' After the parameterless constructor the text properties are Nothing, while a loaded
        ''' object holds at least an empty string.
        ''' </summary>
        <DataMember(Name:="State")> Private m_State As String
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                m_State = value
            End Set
        End Property

        <DataMember(Name:="Code")> Private m_Code As String
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        <DataMember(Name:="Tier")> Private m_Tier As String
        Public Property Tier() As String
            Get
                Return m_Tier
            End Get
            Set(ByVal value As String)
                m_Tier = value
            End Set
        End Property
    End Class
End Namespace
