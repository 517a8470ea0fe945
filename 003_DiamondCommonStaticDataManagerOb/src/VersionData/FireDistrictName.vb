' Represents one fire district name row as a serializable version object; the class keeps only an
' Integer id of its own, read from firedistrictname_id.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FireDistrictName
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized as FireDistrictNameId in the common objects contract namespace.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FireDistrictNameId")> _
        Private m_FireDistrictNameId As Integer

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
            ' CInt raises InvalidCastException for DBNull and rounds halves to even, so 4.5 loads
            ' as 4.
            FireDistrictNameId = CInt(dr("firedistrictname_id"))
        End Sub

#Region "Public Properties"

        Public Property FireDistrictNameId() As Integer
            Get
                Return m_FireDistrictNameId
            End Get
            Set(ByVal value As Integer)
                m_FireDistrictNameId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
