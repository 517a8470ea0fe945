' Visual tree filter type entry built on the table-order base, so each instance carries a
' description and a table order beside its own integer id and a default-selection flag. The
' object-specific hook reads the id and the flag from required columns, while order and
' description come from the inherited loaders.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class VisualTreeFilterType
        Inherits GenericTableOrderDescriptionSystemObject


#Region "Member Variables"

        <DataMember(Name:="VisualTreeFilterTypeId")> Protected m_VisualTreeFilterTypeId As Integer
        <DataMember(Name:="DefaultSelection")> Private m_DefaultSelection As Boolean

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "DataBase Functions"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)

            VisualTreeFilterTypeId = CInt(dr("visualtreefiltertype_id"))
            ' Convert.ToBoolean treats any non-zero numeric or bit value as True and parses the
            ' strings "True" and "False". A DBNull value throws instead of defaulting to False.
            DefaultSelection = Convert.ToBoolean(dr("default_selection"))

        End Sub

#End Region

#Region "Properties"

        Public Property VisualTreeFilterTypeId() As Integer
            Get
                Return m_VisualTreeFilterTypeId
            End Get
            Set(ByVal value As Integer)
                m_VisualTreeFilterTypeId = value
            End Set
        End Property

        Public Property DefaultSelection() As Boolean
            Get
                Return m_DefaultSelection
            End Get
            Set(value As Boolean)
                m_DefaultSelection = value
            End Set
        End Property

#End Region

    End Class
End Namespace
