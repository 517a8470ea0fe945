' Represents one flood zone type row as a serializable version object; it extends
' GenericVersionObject with the Integer id loaded from floodzonetype_id.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FloodZoneType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Exposed to DataContractSerializer as FloodZoneTypeId.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FloodZoneTypeId")> _
        Private m_FloodZoneTypeId As Integer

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
            ' CInt throws on DBNull and rounds fractional values half to even, so 6.5 loads as 6.
            FloodZoneTypeId = CInt(dr("floodzonetype_id"))
        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' The setter stores any Integer unchecked.
        ''' </summary>
        Public Property FloodZoneTypeId() As Integer
            Get
                Return m_FloodZoneTypeId
            End Get
            Set(ByVal value As Integer)
                m_FloodZoneTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
