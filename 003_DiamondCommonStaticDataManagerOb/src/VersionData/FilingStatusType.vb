' Represents one filing status row as a serializable version object; its constructors defer to
' GenericVersionObject, and its row-load override fills the one Integer id.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FilingStatusType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Appears in serialized output as FilingStatusTypeId.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FilingStatusTypeId")> _
        Private m_FilingStatusTypeId As Integer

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
            ' CInt throws InvalidCastException on DBNull and OverflowException for values beyond
            ' the Integer range.
            FilingStatusTypeId = CInt(dr("filingstatustype_id"))
        End Sub

#Region "Public Properties"

        Public Property FilingStatusTypeId() As Integer
            Get
                Return m_FilingStatusTypeId
            End Get
            Set(ByVal value As Integer)
                m_FilingStatusTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
