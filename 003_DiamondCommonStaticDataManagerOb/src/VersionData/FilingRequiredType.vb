' Carries one filing required row as a serializable version object; it adds to
' GenericVersionObject only the Integer id that the row-load override reads.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FilingRequiredType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Kept as a private field so the data contract serializes it directly under
        ''' FilingRequiredTypeId.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FilingRequiredTypeId")> _
        Private m_FilingRequiredTypeId As Integer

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
            ' CInt accepts numeric or numeric-string values, so "12" loads as 12, while DBNull
            ' throws.
            FilingRequiredTypeId = CInt(dr("filingrequiredtype_id"))
        End Sub

#Region "Public Properties"

        Public Property FilingRequiredTypeId() As Integer
            Get
                Return m_FilingRequiredTypeId
            End Get
            Set(ByVal value As Integer)
                m_FilingRequiredTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
