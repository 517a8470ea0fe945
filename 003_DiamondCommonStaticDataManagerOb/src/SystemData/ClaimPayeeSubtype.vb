' Represents one claim payee subtype lookup row with several attributes beyond the inherited
' description: its id, an enabled flag, a business type id, two YesNo enum flags and a digital
' payment subtype id. LoadObjectSpecificFromDataRow copies each of these from its own column, and
' every value is carried as a data contract member for serialization.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimPayeeSubtype : Inherits GenericDescriptionSystemObject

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

#Region "Protected Overridable Member"
		''' <summary>
		''' Every column read here must exist in the row and hold a non-null value, because each
		''' conversion below throws on DBNull.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			ClaimPayeeSubtypeId = CInt(dr("claimpayeesubtype_id"))
			Enabled = Convert.ToBoolean(dr("enabled"))
			ClaimBusinessTypeId = CInt(dr("claimbusinesstype_id"))
			' CType to the YesNo enum does not check that the column value is a defined member, so
			' an unexpected number is stored as is; the same holds for Vendor, which is read from
			' vendor_yesno_id.
			ReportableYesNoIdId = CType(dr("reportable_yesno_id"), Diamond.Common.Enums.YesNo)
			Vendor = CType(dr("vendor_yesno_id"), Diamond.Common.Enums.YesNo)
			ClaimDigitalPaymentPayeeSubTypeId = CInt(dr("claimdigitalpaymentpayeesubtype_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimPayeeSubtypeId")> Private m_ClaimPayeeSubtypeId As Integer
		Public Property ClaimPayeeSubtypeId() As Integer
			Get
				Return m_ClaimPayeeSubtypeId
			End Get
			Set(value As Integer)
				m_ClaimPayeeSubtypeId = value
			End Set
		End Property

		<DataMember(name:="Enabled")> Private m_Enabled As Boolean
		Public Property Enabled() As Boolean
			Get
				Return m_Enabled
			End Get
			Set(ByVal Value As Boolean)
				m_Enabled = Value
			End Set
		End Property

		<DataMember(name:="ClaimBusinessTypeId")> Private m_ClaimBusinessTypeId As Integer
		Public Property ClaimBusinessTypeId() As Integer
			Get
				Return m_ClaimBusinessTypeId
			End Get
			Set(ByVal value As Integer)
				m_ClaimBusinessTypeId = value
			End Set
		End Property

		''' <summary>
		''' The property keeps the name ReportableYesNoIdId, and the serialized member name matches
		''' it exactly, so clients see that same name.
		''' </summary>
		<DataMember(name:="ReportableYesNoIdId")> Private m_ReportableYesNoIdId As Diamond.Common.Enums.YesNo
		Public Property ReportableYesNoIdId() As Diamond.Common.Enums.YesNo
			Get
				Return m_ReportableYesNoIdId
			End Get
			Set(ByVal Value As Diamond.Common.Enums.YesNo)
				m_ReportableYesNoIdId = Value
			End Set
		End Property

		<DataMember(name:="Vendor")> Private m_Vendor As Diamond.Common.Enums.YesNo
		Public Property Vendor() As Diamond.Common.Enums.YesNo
			Get
				Return m_Vendor
			End Get
			Set(ByVal Value As Diamond.Common.Enums.YesNo)
				m_Vendor = Value
			End Set
		End Property

		<DataMember(name:="ClaimDigitalPaymentPayeeSubTypeId")> Private m_ClaimDigitalPaymentPayeeSubTypeId As Integer
		Public Property ClaimDigitalPaymentPayeeSubTypeId() As Integer
			Get
				Return m_ClaimDigitalPaymentPayeeSubTypeId
			End Get
			Set(ByVal value As Integer)
				m_ClaimDigitalPaymentPayeeSubTypeId = value
			End Set
		End Property


#End Region

	End Class
End Namespace
