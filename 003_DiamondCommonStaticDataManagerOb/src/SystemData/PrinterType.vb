' Represents a printer type lookup entry: one integer id read from a data row, added to the
' members GenericDescriptionSystemObject supplies.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PrinterType
		Inherits GenericDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PrinterTypeId")> _
        Private m_PrinterTypeId As Integer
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
		''' <summary>
		''' Assigns through the property rather than the field, so setter logic also runs on load; a
		''' null printertype_id throws InvalidCastException.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PrinterTypeId = CType(dr("printertype_id"), Integer)
		End Sub
#End Region

        Public Property PrinterTypeId() As Integer
            Get
                Return m_PrinterTypeId
            End Get
            Set(ByVal value As Integer)
                m_PrinterTypeId = value
            End Set
        End Property
	End Class

End Namespace
