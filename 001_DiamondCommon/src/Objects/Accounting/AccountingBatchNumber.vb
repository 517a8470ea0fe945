Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Accounting
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "AccountingBatchNumber"), DataTable("Connection_Company", "AccountingBatchNumber", "accountingbatchnumber_id", "accountingbatchnumber_id")>
Partial Public Class AccountingBatchNumber
	Inherits Diamond.Common.Objects.InsTableObject

    ''' <summary>
    ''' The constructor sets nothing, so a new instance holds 0 for every Integer field and False
    ''' for both flags until its setters are called.
    ''' </summary>
    Public Sub New()
    End Sub

	''' <summary>
	''' EmitDefaultValue False leaves zero, False and Nothing values out of the serialized form. A
	''' missing member reads back as the type's default, so these values still round-trip unchanged.
	''' </summary>
	<DataMember(Name:="AccountingBatchNumberId", EmitDefaultValue:=False), DataField("accountingbatchnumber_id")>
	Protected m_AccountingBatchNumberId As Integer

	''' <summary>
	''' BatchNumber is stored apart from AccountingBatchNumberId, and nothing in this class checks
	''' one against the other or keeps BatchNumber unique.
	''' </summary>
	<DataMember(Name:="BatchNumber", EmitDefaultValue:=False), DataField("batch_number")>
	Protected m_BatchNumber As Integer

	<DataMember(Name:="UsersId", EmitDefaultValue:=False), DataField("users_id")>
	Protected m_UsersId As Integer

	''' <summary>
	''' IsClosed and IsPosted are separate flags, and this class does not tie them together, so any
	''' of the four combinations can be stored.
	''' </summary>
	<DataMember(Name:="IsClosed", EmitDefaultValue:=False), DataField("is_closed")>
	Protected m_IsClosed As Boolean

	''' <summary>
	''' Setting IsPosted does not update LastPostDate here, so the two must be set together by the
	''' caller.
	''' </summary>
	<DataMember(Name:="LastPostDate", EmitDefaultValue:=False), DataField("last_post_date")>
	Protected m_LastPostDate As InsDateTime

	<DataMember(Name:="IsPosted", EmitDefaultValue:=False), DataField("is_posted")>
	Protected m_IsPosted As Boolean

	''' <summary>
	''' PaymentCount is the only field whose DataField has a second argument, True, and it is a
	''' stored number that this class never counts from payments.
	''' </summary>
	<DataMember(Name:="PaymentCount", EmitDefaultValue:=False), DataField("payment_count", True)>
	Protected m_PaymentCount As Integer

	Public Property AccountingBatchNumberId() As Integer
		Get
			' Getters read the backing field directly, while every write goes through
			' SetFieldValue in the base class, so code inside the class that assigns an m_ field
			' skips that call.
			Return m_AccountingBatchNumberId
		End Get
		Set(ByVal value As Integer)
			' Each setter passes its own property name as a string literal. Renaming a property
			' does not update that string.
			SetFieldValue(m_AccountingBatchNumberId, value, "AccountingBatchNumberId")
		End Set
	End Property
	Public Property BatchNumber() As Integer
		Get
			Return m_BatchNumber
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(m_BatchNumber, value, "BatchNumber")
		End Set
	End Property
	Public Property UsersId() As Integer
		Get
			Return m_UsersId
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(m_UsersId, value, "UsersId")
		End Set
	End Property
	Public Property IsClosed() As Boolean
		Get
			Return m_IsClosed
		End Get
		Set(ByVal value As Boolean)
			SetFieldValue(m_IsClosed, value, "IsClosed")
		End Set
	End Property
	Public Property LastPostDate() As InsDateTime
		Get
			Return m_LastPostDate
		End Get
		Set(ByVal value As InsDateTime)
			SetFieldValue(m_LastPostDate, value, "LastPostDate")
		End Set
	End Property
	Public Property IsPosted() As Boolean
		Get
			Return m_IsPosted
		End Get
		Set(ByVal value As Boolean)
			SetFieldValue(m_IsPosted, value, "IsPosted")
		End Set
	End Property
	Public Property PaymentCount() As Integer
		Get
			Return m_PaymentCount
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(m_PaymentCount, value, "PaymentCount")
		End Set
	End Property

End Class
End Namespace
