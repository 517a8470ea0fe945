Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
	''' <summary>
	''' Status and PrintDescription are serialized under the same member names used in
	''' ChargesCreditsType, CashType and Location.
	''' </summary>
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class NoticeType
		Inherits GenericDescriptionSystemObject
		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' The view is unwrapped to its underlying row, so passing Nothing throws
		''' NullReferenceException.
		''' </summary>
		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub
		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub


#Region "Support"
		''' <summary>
		''' Each DataMember Name fixes the serialized member name independently of the field name.
		''' </summary>
		<DataMember(Name:="BillingNoticeTypeId")> Private m_BillingNoticeTypeId As Integer
		<DataMember(Name:="Status")> Private m_Status As Boolean
		<DataMember(Name:="PrintDescription")> Private m_PrintDescription As String

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

			' CInt on a null column throws InvalidCastException, and a fractional value rounds to
			' the nearest even integer, so 2.5 loads as 2.
			BillingNoticeTypeId = CInt(dr("billingnoticetype_id"))
			' Numeric values map zero to False and nonzero to True, while a null column throws
			' InvalidCastException and text other than "True" or "False" throws FormatException.
			Status = Convert.ToBoolean(dr("status"))
			' Unlike the id and Status, a null print_description loads through ToString without
			' throwing.
			PrintDescription = dr("print_description").ToString()

		End Sub

#End Region
		Public Property BillingNoticeTypeId() As Integer
			Get
				Return m_BillingNoticeTypeId
			End Get
			Set(ByVal value As Integer)
				m_BillingNoticeTypeId = value
			End Set
		End Property

		Public Property Status() As Boolean
			Get
				Return m_Status
			End Get
			Set(ByVal value As Boolean)
				m_Status = value
			End Set
		End Property

		''' <summary>
		''' Loading from a row never leaves this Nothing, but a newly constructed object does until
		''' the property is set.
		''' </summary>
		Public Property PrintDescription() As String
			Get
				Return m_PrintDescription
			End Get
			Set(ByVal value As String)
				m_PrintDescription = value
			End Set
		End Property
	End Class
#End Region

End Namespace
