' Holds one Lob row, an id and a name, either loaded from a DataRow or DataRowView through the
' base constructors or set directly. LoadObjectSpecificFromDataRow copies the lob_id and lobname
' columns.
Namespace SubmitData
    <Serializable()> _
    <Runtime.Serialization.DataContract(Name:="SubmitDataLob", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Lob
        Inherits SubmitDataObjectBase
        <Runtime.Serialization.DataMember(Name:="LobId")> Private m_LobId As Integer
        <Runtime.Serialization.DataMember(Name:="LobName")> Private m_LobName As String

        Sub New()

        End Sub

        Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            LobId = CType(dr("lob_id"), Integer)
            ' ToString gives an empty string for a DBNull name, while the lob_id conversion above
            ' throws on DBNull.
            LobName = dr("lobname").ToString

        End Sub

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                m_LobId = Value
            End Set
        End Property

        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(ByVal Value As String)
                m_LobName = Value
            End Set
        End Property

    End Class
End Namespace
