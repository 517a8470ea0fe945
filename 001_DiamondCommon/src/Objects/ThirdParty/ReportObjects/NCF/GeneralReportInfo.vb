' Carries the header fields of an NCF report: ten string fields and one Boolean, each a data
' member whose setter goes through SetFieldValue with the field's name. It holds no nested
' objects, so nothing is created lazily and no Children registry is built. The three serialization
' hooks keep every string field non-Nothing in memory while letting blank ones drop out of the
' written form. Before writing, blanks become Nothing; after writing and after reading, Nothing
' becomes String.Empty. The Boolean is not part of that cycle.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.NCF
	<Serializable>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class GeneralReportInfo
		Inherits InsObject

		#Region "Properties"
		<DataMember(Name:="Requestor", EmitDefaultValue:=False)>
		Private m_Requestor As String = String.Empty
		Public Property Requestor() As String
			Get
				Return m_Requestor
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Requestor, Value, "Requestor", True)
			End Set
		End Property
		''' <summary>
		''' Because EmitDefaultValue is False, a False value is not written at all. Reading input
		''' without this member also leaves the field at False, so after a round trip the two cases
		''' cannot be told apart.
		''' </summary>
		<DataMember(Name:="HidePossibleRelatedClaimsSection", EmitDefaultValue:=False)>
		Private m_HidePossibleRelatedClaimsSection As Boolean
		Public Property HidePossibleRelatedClaimsSection() As Boolean
			Get
				Return m_HidePossibleRelatedClaimsSection
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_HidePossibleRelatedClaimsSection, Value, "HidePossibleRelatedClaimsSection", True)
			End Set
		End Property
		''' <summary>
		''' Dates and the time are kept as text; nothing in this class parses them or checks their
		''' format.
		''' </summary>
		<DataMember(Name:="ReportDate", EmitDefaultValue:=False)>
		Private m_ReportDate As String = String.Empty
		Public Property ReportDate() As String
			Get
				Return m_ReportDate
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ReportDate, Value, "ReportDate", True)
			End Set
		End Property
		<DataMember(Name:="Quoteback", EmitDefaultValue:=False)>
		Private m_Quoteback As String = String.Empty
		Public Property Quoteback() As String
			Get
				Return m_Quoteback
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Quoteback, Value, "Quoteback", True)
			End Set
		End Property
		<DataMember(Name:="Account", EmitDefaultValue:=False)>
		Private m_Account As String = String.Empty
		Public Property Account() As String
			Get
				Return m_Account
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Account, Value, "Account", True)
			End Set
		End Property
		<DataMember(Name:="Time", EmitDefaultValue:=False)>
		Private m_Time As String = String.Empty
		Public Property Time() As String
			Get
				Return m_Time
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Time, Value, "Time", True)
			End Set
		End Property
		<DataMember(Name:="ReceiptDate", EmitDefaultValue:=False)>
		Private m_ReceiptDate As String = String.Empty
		Public Property ReceiptDate() As String
			Get
				Return m_ReceiptDate
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ReceiptDate, Value, "ReceiptDate", True)
			End Set
		End Property
		<DataMember(Name:="ClueReferenceNo", EmitDefaultValue:=False)>
		Private m_ClueReferenceNo As String = String.Empty
		Public Property ClueReferenceNo() As String
			Get
				Return m_ClueReferenceNo
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ClueReferenceNo, Value, "ClueReferenceNo", True)
			End Set
		End Property
		<DataMember(Name:="Company", EmitDefaultValue:=False)>
		Private m_Company As String = String.Empty
		Public Property Company() As String
			Get
				Return m_Company
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Company, Value, "Company", True)
			End Set
		End Property
		<DataMember(Name:="Gmessage", EmitDefaultValue:=False)>
		Private m_Gmessage As String = String.Empty
		Public Property Gmessage() As String
			Get
				Return m_Gmessage
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Gmessage, Value, "Gmessage", True)
			End Set
		End Property
		<DataMember(Name:="ProcessingStatus", EmitDefaultValue:=False)>
		Private m_ProcessingStatus As String = String.Empty
		Public Property ProcessingStatus() As String
			Get
				Return m_ProcessingStatus
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ProcessingStatus, Value, "ProcessingStatus", True)
			End Set
		End Property
		#End Region


		#Region "Serialization Methods"
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Each of the ten string fields is tested on its own. A field holding only spaces,
			' such as "   ", is set to Nothing and so left out, while "A " keeps its spaces and is
			' written. A new string field added to the class needs a line here and in both methods
			' below. Without them it would be written as an empty element when blank, and it could
			' be Nothing after reading.
			If String.IsNullOrWhiteSpace(m_Requestor) Then m_Requestor = Nothing
			If String.IsNullOrWhiteSpace(m_ReportDate) Then m_ReportDate = Nothing
			If String.IsNullOrWhiteSpace(m_Quoteback) Then m_Quoteback = Nothing
			If String.IsNullOrWhiteSpace(m_Account) Then m_Account = Nothing
			If String.IsNullOrWhiteSpace(m_Time) Then m_Time = Nothing
			If String.IsNullOrWhiteSpace(m_ReceiptDate) Then m_ReceiptDate = Nothing
			If String.IsNullOrWhiteSpace(m_ClueReferenceNo) Then m_ClueReferenceNo = Nothing
			If String.IsNullOrWhiteSpace(m_Company) Then m_Company = Nothing
			If String.IsNullOrWhiteSpace(m_Gmessage) Then m_Gmessage = Nothing
			If String.IsNullOrWhiteSpace(m_ProcessingStatus) Then m_ProcessingStatus = Nothing
		End Sub
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Restores String.Empty so callers see non-Nothing values after writing, as they did
			' before. A whitespace-only value is not restored to its spaces; it comes back as "".
			If m_Requestor Is Nothing Then m_Requestor = String.Empty
			If m_ReportDate Is Nothing Then m_ReportDate = String.Empty
			If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
			If m_Account Is Nothing Then m_Account = String.Empty
			If m_Time Is Nothing Then m_Time = String.Empty
			If m_ReceiptDate Is Nothing Then m_ReceiptDate = String.Empty
			If m_ClueReferenceNo Is Nothing Then m_ClueReferenceNo = String.Empty
			If m_Company Is Nothing Then m_Company = String.Empty
			If m_Gmessage Is Nothing Then m_Gmessage = String.Empty
			If m_ProcessingStatus Is Nothing Then m_ProcessingStatus = String.Empty
		End Sub
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' The data contract serializer skips field initializers, so it leaves members absent
			' from the input as Nothing. This pass gives every string field its String.Empty
			' default again.
			If m_Requestor Is Nothing Then m_Requestor = String.Empty
			If m_ReportDate Is Nothing Then m_ReportDate = String.Empty
			If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
			If m_Account Is Nothing Then m_Account = String.Empty
			If m_Time Is Nothing Then m_Time = String.Empty
			If m_ReceiptDate Is Nothing Then m_ReceiptDate = String.Empty
			If m_ClueReferenceNo Is Nothing Then m_ClueReferenceNo = String.Empty
			If m_Company Is Nothing Then m_Company = String.Empty
			If m_Gmessage Is Nothing Then m_Gmessage = String.Empty
			If m_ProcessingStatus Is Nothing Then m_ProcessingStatus = String.Empty
		End Sub
		#End Region

	End Class
End Namespace
