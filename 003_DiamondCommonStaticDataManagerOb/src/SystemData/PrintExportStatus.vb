' Represents a print/export status lookup entry, adding one integer id read from a data row to the
' GenericDescriptionSystemObject members.
Namespace SystemData
    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PrintExportStatus
        Inherits GenericDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PrintExportStatusId")>
        Private m_PrintExportStatusId As Integer

#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "Public Methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The id is taken from the batchstatus_id column rather than one named after the
            ' property, so any query feeding this type must return that column; a null there
            ' throws InvalidCastException.
            Me.PrintExportStatusId = CType(dr("batchstatus_id"), Integer)

        End Sub

#End Region

        Public Property PrintExportStatusId() As Integer
            Get
                Return m_PrintExportStatusId
            End Get
            Set(ByVal value As Integer)
                m_PrintExportStatusId = value
            End Set
        End Property
    End Class

End Namespace
