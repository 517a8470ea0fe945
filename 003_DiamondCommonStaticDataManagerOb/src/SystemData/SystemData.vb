' Defines a family of lookup records, each built from one database row and exchanged through data
' contract serialization. Every class has the same shape: a parameterless constructor, DataRowView
' and DataRow constructors that hand the row or view to the inherited base, and an overridden
' LoadObjectSpecificFromDataRow. That override converts the class's own columns into typed
' properties backed by DataMember fields. All but BaseValidationTypeLevel derive from
' GenericDescriptionSystemObject and use its Description. Most conversions throw on DBNull or a
' missing column, so each row must supply every column its class reads.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ArticlePriorityType
	Inherits GenericDescriptionSystemObject

	''' <summary>
	''' The DataMember name is the element name on the wire, and fields without the attribute are
	''' left out by the data contract serializer.
	''' </summary>
	<DataMember(Name:="ArticlePriorityTypeId")> _
	Private m_ArticlePriorityTypeId As Integer

	Public Sub New()
	End Sub

	''' <summary>
	''' The view is reduced to its underlying DataRow, so both row constructors reach the same base
	''' overload.
	''' </summary>
	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		' CInt throws InvalidCastException on DBNull and rounds a fractional numeric value to
		' even, e.g. 2.5 gives 2 and 3.5 gives 4.
		ArticlePriorityTypeId = CInt(dr("articleprioritytype_id"))
	End Sub
	Public Property ArticlePriorityTypeId() As Integer
		Get
			Return m_ArticlePriorityTypeId
		End Get
		Set(ByVal value As Integer)
			m_ArticlePriorityTypeId = value
		End Set
	End Property

End Class
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ArticleType
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="ArticleTypeId")> _
	Private m_ArticleTypeId As Integer

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		' The column name must match the query's column exactly, or the DataRow indexer throws
		' ArgumentException.
		ArticleTypeId = CInt(dr("articletype_id"))
	End Sub
	Public Property ArticleTypeId() As Integer
		Get
			Return m_ArticleTypeId
		End Get
		Set(ByVal value As Integer)
			m_ArticleTypeId = value
		End Set
	End Property

End Class


	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AttachmentLevel
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="AttachmentLevelId")> _
	Private m_AttachmentLevelId As Integer

	<DataMember(Name:="DisplayForClaimsAdd")> _
	Private m_DisplayForClaimsAdd As Boolean

	<DataMember(Name:="DisplayForClaimsFilter")> _
	Private m_DisplayForClaimsFilter As Boolean

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		AttachmentLevelId = CInt(dr("attachmentlevel_id"))
		' The two flags are independent columns. Convert.ToBoolean gives True for any non-zero
		' number and throws InvalidCastException on DBNull, so a null flag fails the load rather
		' than defaulting to False.
		DisplayForClaimsAdd = Convert.ToBoolean(dr("display_for_claims_add"))
		DisplayForClaimsFilter = Convert.ToBoolean(dr("display_for_claims_filter"))
	End Sub
	Public Property AttachmentLevelId() As Integer
		Get
			Return m_AttachmentLevelId
		End Get
		Set(ByVal value As Integer)
			m_AttachmentLevelId = value
		End Set
	End Property
	Public Property DisplayForClaimsAdd() As Boolean
		Get
			Return m_DisplayForClaimsAdd
		End Get
		Set(ByVal value As Boolean)
			m_DisplayForClaimsAdd = value
		End Set
	End Property
	Public Property DisplayForClaimsFilter() As Boolean
		Get
			Return m_DisplayForClaimsFilter
		End Get
		Set(ByVal value As Boolean)
			m_DisplayForClaimsFilter = value
		End Set
	End Property
End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AuctionDeliveryType
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="AuctionDeliveryTypeId")> _
	Private m_AuctionDeliveryTypeId As Integer

	''' <summary>
	''' This field is held as Byte, while AuctionType keeps its AuctionTypeId as Integer, so only
	''' values 0 to 255 fit here.
	''' </summary>
	<DataMember(Name:="AuctionTypeId")> _
	Private m_AuctionTypeId As Byte

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		AuctionDeliveryTypeId = CInt(dr("auctiondeliverytype_id"))
		' CByte throws OverflowException outside 0 to 255, e.g. a column value of 300 stops the
		' load.
		AuctionTypeId = CByte(dr("auctiontype_id"))
	End Sub
	Public Property AuctionDeliveryTypeId() As Integer
		Get
			Return m_AuctionDeliveryTypeId
		End Get
		Set(ByVal value As Integer)
			m_AuctionDeliveryTypeId = value
		End Set
	End Property

	Public Property AuctionTypeId() As Byte
		Get
			Return m_AuctionTypeId
		End Get
		Set(ByVal value As Byte)
			m_AuctionTypeId = value
		End Set
	End Property
End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AuctionPickupLocationType
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="AuctionPickupLocationTypeId")> _
	Private m_AuctionPickupLocationTypeId As Integer

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		AuctionPickupLocationTypeId = CInt(dr("auctionpickuplocationtype_id"))
	End Sub
	Public Property AuctionPickupLocationTypeId() As Integer
		Get
			Return m_AuctionPickupLocationTypeId
		End Get
		Set(ByVal value As Integer)
			m_AuctionPickupLocationTypeId = value
		End Set
	End Property

End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AuctionStatusType
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="AuctionStatusTypeId")> _
	Private m_AuctionStatusTypeId As Integer

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub

	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		' A missing auctionstatustype_id column throws ArgumentException from the indexer, and
		' DBNull throws in CInt.
		AuctionStatusTypeId = CInt(dr("auctionstatustype_id"))
	End Sub
	Public Property AuctionStatusTypeId() As Integer
		Get
			Return m_AuctionStatusTypeId
		End Get
		Set(ByVal value As Integer)
			m_AuctionStatusTypeId = value
		End Set
	End Property

End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AuctionType
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="AuctionTypeId")> _
	Private m_AuctionTypeId As Integer

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub

	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		AuctionTypeId = CInt(dr("auctiontype_id"))
	End Sub
	Public Property AuctionTypeId() As Integer
		Get
			Return m_AuctionTypeId
		End Get
		Set(ByVal value As Integer)
			m_AuctionTypeId = value
		End Set
	End Property

End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AutoCheckActivityCode
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="AutoCheckActivityCodeId")> _
	Private m_AutoCheckActivityCodeId As Integer

	<DataMember(Name:="Code")> _
	Private m_Code As String = String.Empty

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		AutoCheckActivityCodeId = CInt(dr("autocheckactivitycode_id"))
		Code = CStr(dr("code"))
		' Description is inherited from the base. This override writes it from the dscr column,
		' and CStr throws InvalidCastException when that column is DBNull.
		Description = CStr(dr("dscr"))
	End Sub
	Public Property AutoCheckActivityCodeId() As Integer
		Get
			Return m_AutoCheckActivityCodeId
		End Get
		Set(ByVal value As Integer)
			m_AutoCheckActivityCodeId = value
		End Set
	End Property
	Public Property Code() As String
		Get
			Return m_Code
		End Get
		Set(ByVal value As String)
			m_Code = value
		End Set
	End Property

End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AutoDiscoveryRejectReasonType
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="AutoDiscoveryRejectReasonTypeId")> _
	Private m_AutoDiscoveryRejectReasonTypeId As Integer

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		AutoDiscoveryRejectReasonTypeId = CInt(dr("autodiscoveryrejectreasontype_id"))
		' As in AutoCheckActivityCode, the inherited Description is written from dscr here, so a
		' null description blocks loading.
		Description = CStr(dr("dscr"))
	End Sub
	Public Property AutoDiscoveryRejectReasonTypeId() As Integer
		Get
			Return m_AutoDiscoveryRejectReasonTypeId
		End Get
		Set(ByVal value As Integer)
			m_AutoDiscoveryRejectReasonTypeId = value
		End Set
	End Property
End Class


	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AutomaticRenewalOptions
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="AutomaticRenewalOptionsId")> _
	Private m_AutomaticRenewalOptionsId As Integer

	<DataMember(Name:="Status")> _
	Private m_Status As Boolean

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		AutomaticRenewalOptionsId = CInt(dr("automaticrenewaloptions_id"))
		' Adjustment reads its status with CBool, while this class uses Convert.ToBoolean. Both
		' treat a non-zero number as True and throw on DBNull.
		Status = Convert.ToBoolean(dr("status"))
	End Sub
	Public Property AutomaticRenewalOptionsId() As Integer
		Get
			Return m_AutomaticRenewalOptionsId
		End Get
		Set(ByVal value As Integer)
			m_AutomaticRenewalOptionsId = value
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

End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AutoSymbolType
    Inherits GenericDescriptionSystemObject

    <DataMember(Name:="AutoSymbolTypeId")> _
    Private m_AutoSymbolTypeId As Integer

    <DataMember(Name:="Symbol")> _
    Private m_Symbol As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal drv As DataRowView)
        ' Passes the DataRowView itself rather than drv.Row, as the sibling classes do, so this
        ' depends on a base constructor overload that accepts a view.
        MyBase.New(drv)
    End Sub

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub


    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        AutoSymbolTypeId = CInt(dr("autosymboltype_id"))
        ' ToString turns DBNull into an empty string instead of throwing, so a null symbol loads
        ' as String.Empty, while a null id still throws in CInt above.
        Symbol = dr("symbol").ToString()
    End Sub
    ''' <summary>
    ''' Example: id 4, symbol "X" and description "Sample" give "AutoSymbolTypeId(4), Symbol(X),
    ''' Description(Sample)". A Nothing Symbol prints as empty parentheses, "Symbol()".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("AutoSymbolTypeId({0}), Symbol({1}), Description({2})", AutoSymbolTypeId, Symbol, Description)
    End Function

    Public Property AutoSymbolTypeId() As Integer
        Get
            Return m_AutoSymbolTypeId
        End Get
        Set(ByVal value As Integer)
            m_AutoSymbolTypeId = value
        End Set
    End Property
    Public Property Symbol() As String
        Get
            Return m_Symbol
        End Get
        Set(ByVal value As String)
            m_Symbol = value
        End Set
    End Property

End Class

	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class AverageWeeklyWageCode
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="AverageWeeklyWageCodeId")> _
	Private m_AverageWeeklyWageCodeId As Integer

	''' <summary>
	''' This field is serialized under the lowercase name code. Data contract names are
	''' case-sensitive, so the wire name differs from the Code property.
	''' </summary>
	<DataMember(Name:="code")> _
	Private m_Code As Byte

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		' Writes the backing fields directly instead of going through the properties, so any logic
		' added to the setters would not run during loading.
		m_AverageWeeklyWageCodeId = CInt(dr("averageweeklywagecode_id"))
		Description = CStr(dr("dscr"))
		m_Code = CByte(dr("code"))
	End Sub
	Public Property AverageWeeklyWageCodeId() As Integer
		Get
			Return m_AverageWeeklyWageCodeId
		End Get
		Set(ByVal value As Integer)
			m_AverageWeeklyWageCodeId = value
		End Set
	End Property
	Public Property Code() As Byte
		Get
			Return m_Code
		End Get
		Set(ByVal value As Byte)
			m_Code = value
		End Set
	End Property
End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class BankAccountType
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="BankAccountTypeId")> _
	Private m_BankAccountTypeId As Integer

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub

	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		' Only the id column is read here, so any extra columns in the row are ignored by this
		' override.
		BankAccountTypeId = CInt(dr("bankaccounttype_id"))
	End Sub
	Public Property BankAccountTypeId() As Integer
		Get
			Return m_BankAccountTypeId
		End Get
		Set(ByVal value As Integer)
			m_BankAccountTypeId = value
		End Set
	End Property

End Class


	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class BaseFormCategoryType
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="BaseFormCategoryTypeId")> _
	Private m_BaseFormCategoryTypeId As Integer

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		BaseFormCategoryTypeId = CInt(dr("baseformcategorytype_id"))
	End Sub
	Public Property BaseFormCategoryTypeId() As Integer
		Get
			Return m_BaseFormCategoryTypeId
		End Get
		Set(ByVal value As Integer)
			m_BaseFormCategoryTypeId = value
		End Set
	End Property

End Class

	''' <summary>
	''' Derives from GenericSystemObject, not GenericDescriptionSystemObject. Its DataContract Name
	''' is set explicitly, so clients see that name instead of the class name, and renaming the
	''' class leaves the contract unchanged.
	''' </summary>
	<Serializable()> _
	<DataContract(Name:="SDMBaseValidationTypeLevel", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class BaseValidationTypeLevel
		Inherits GenericSystemObject

		<DataMember(Name:="BaseValidationTypeId")> _
		Private m_BaseValidationTypeId As ValidationItemType

		<DataMember(Name:="CompanyStateLobId")> _
		Private m_CompanyStateLobId As Integer

		<DataMember(Name:="EffectiveDate")> _
		Private m_EffectiveDate As DateTime

		<DataMember(Name:="ExpirationDate")> _
		Private m_ExpirationDate As DateTime

		''' <summary>
		''' Typed with ValidationItemType, the same enum as BaseValidationTypeId, so both columns
		''' are cast through that one type.
		''' </summary>
		<DataMember(Name:="ValidationSeverityTypeId")> _
		Private m_ValidationSeverityTypeId As ValidationItemType

		<DataMember(Name:="ValidationMessageTypeId")> _
		Private m_ValidationMessageTypeId As Integer

		<DataMember(Name:="ValidationTypeId")> _
		Private m_ValidationTypeId As Integer

		<DataMember(Name:="ValidationScreenTypeId")> _
		Private m_ValidationScreenTypeId As Integer

		Public Sub New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' The enum casts pass the column's number through without checking that it is a
			' defined member of ValidationItemType.
			BaseValidationTypeId = CType(dr("basevalidationtype_id"), ValidationItemType)
			CompanyStateLobId = CInt(dr("companystatelob_id"))
			' Convert.ToDateTime returns a DateTime column value as it is and parses a string with
			' the current culture. DBNull throws, so both dates must be present, and nothing here
			' checks that EffectiveDate precedes ExpirationDate.
			EffectiveDate = Convert.ToDateTime(dr("effective_date"))
			ExpirationDate = Convert.ToDateTime(dr("expiration_date"))
			ValidationSeverityTypeId = CType(dr("validationseveritytype_id"), ValidationItemType)
			ValidationMessageTypeId = CInt(dr("validationmessagetype_id"))
			' The message, validation and screen type ids are kept as plain Integer, so no enum
			' limits which numbers they accept.
			ValidationTypeId = CInt(dr("validationtype_id"))
			ValidationScreenTypeId = CInt(dr("validationscreentype_id"))
		End Sub
		Public Property BaseValidationTypeId() As ValidationItemType
			Get
				Return m_BaseValidationTypeId
			End Get
			Set(ByVal value As ValidationItemType)
				m_BaseValidationTypeId = value
			End Set
		End Property
		Public Property CompanyStateLobId() As Integer
			Get
				Return m_CompanyStateLobId
			End Get
			Set(ByVal value As Integer)
				m_CompanyStateLobId = value
			End Set
		End Property
		Public Property EffectiveDate() As DateTime
			Get
				Return m_EffectiveDate
			End Get
			Set(ByVal value As DateTime)
				m_EffectiveDate = value
			End Set
		End Property
		Public Property ExpirationDate() As DateTime
			Get
				Return m_ExpirationDate
			End Get
			Set(ByVal value As DateTime)
				m_ExpirationDate = value
			End Set
		End Property
		Public Property ValidationSeverityTypeId() As ValidationItemType
			Get
				Return m_ValidationSeverityTypeId
			End Get
			Set(ByVal value As ValidationItemType)
				m_ValidationSeverityTypeId = value
			End Set
		End Property
		Public Property ValidationMessageTypeId() As Integer
			Get
				Return m_ValidationMessageTypeId
			End Get
			Set(ByVal value As Integer)
				m_ValidationMessageTypeId = value
			End Set
		End Property
		Public Property ValidationTypeId() As Integer
			Get
				Return m_ValidationTypeId
			End Get
			Set(ByVal value As Integer)
				m_ValidationTypeId = value
			End Set
		End Property
		Public Property ValidationScreenTypeId() As Integer
			Get
				Return m_ValidationScreenTypeId
			End Get
			Set(ByVal value As Integer)
				m_ValidationScreenTypeId = value
			End Set
		End Property

	End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class BenefitOffsetCode
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="BenefitOffsetCodeId")> _
	Private m_BenefitOffsetCodeId As Integer

	''' <summary>
	''' Shares the lowercase wire name code and the Byte type with AverageWeeklyWageCode, so CByte
	''' limits the column to 0 to 255.
	''' </summary>
	<DataMember(Name:="code")> _
	Private m_Code As Byte

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		' Like AverageWeeklyWageCode, this loads through the fields rather than the properties, so
		' setter logic is bypassed during loading.
		m_BenefitOffsetCodeId = CInt(dr("benefitoffsetcode_id"))
		Description = CStr(dr("dscr"))
		m_Code = CByte(dr("code"))
	End Sub
	Public Property BenefitOffsetCodeId() As Integer
		Get
			Return m_BenefitOffsetCodeId
		End Get
		Set(ByVal value As Integer)
			m_BenefitOffsetCodeId = value
		End Set
	End Property
	Public Property Code() As Byte
		Get
			Return m_Code
		End Get
		Set(ByVal value As Byte)
			m_Code = value
		End Set
	End Property

End Class

	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class BenefitPaymentToType
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="BenefitPaymentToTypeId")> _
	Private m_BenefitPaymentToTypeId As Integer

	Public Sub New()
	End Sub

	Public Sub New(ByVal drv As DataRowView)
		MyBase.New(drv.Row)
	End Sub

	Public Sub New(ByVal dr As DataRow)
		MyBase.New(dr)
	End Sub


	Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
		' Only the id column is read, and CInt throws InvalidCastException on DBNull, so a row
		' without an id cannot be loaded into this type.
		BenefitPaymentToTypeId = CInt(dr("benefitpaymenttotype_id"))
	End Sub
	Public Property BenefitPaymentToTypeId() As Integer
		Get
			Return m_BenefitPaymentToTypeId
		End Get
		Set(ByVal value As Integer)
			m_BenefitPaymentToTypeId = value
		End Set
	End Property

End Class
End Namespace
