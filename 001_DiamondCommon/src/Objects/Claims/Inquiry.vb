Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
	<DataContract(Name:="Inquiry", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
	Serializable()>
	Partial Public Class Inquiry
		Inherits InsObject

#Region " Data Members "

		''' <summary>
		''' EmitDefaultValue False on every member means a zero amount, zero extension, zero phone
		''' type, False flag or Nothing string is left out of the payload. The reader then gets the
		''' type's default back, so zero and absent look the same to a client. Serializable is also
		''' applied, so a binary formatter writes every field whether or not it has a DataMember.
		''' </summary>
		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
		Protected m_PolicyImage As Policy.Image

		''' <summary>
		''' PolicyImage and UserRestricted carry no DataField, unlike every other member in this
		''' class.
		''' </summary>
		<DataField("compcoll_total_amount")>
		<DataMember(Name:="CompCollTotalAmount", EmitDefaultValue:=False)>
		Protected m_CompCollTotalAmount As Decimal

		''' <summary>
		''' The last check date is stored apart from CompCollLastCheckAmount below, so setting one
		''' leaves the other unchanged. A caller recording a new check has to set both.
		''' </summary>
		<DataField("compcoll_last_check_date")>
		<DataMember(Name:="CompCollLastCheckDate", EmitDefaultValue:=False)>
		Protected m_CompCollLastCheckDate As InsDateTime

		''' <summary>
		''' The column holds a last paid amount while the contract name says check amount. Clients
		''' see the DataMember Name, so keep that string unchanged if the field is renamed.
		''' </summary>
		<DataField("compcoll_last_paid_amount")>
		<DataMember(name:="CompCollLastCheckAmount", EmitDefaultValue:=False)>
		Protected m_CompCollLastCheckAmount As Decimal

		''' <summary>
		''' The MP block repeats the CompColl block field for field: a total, a last check date and
		''' a last paid amount, each in its own mp_ column.
		''' </summary>
		<DataField("mp_total_amount")>
		<DataMember(name:="MPTotalAmount", EmitDefaultValue:=False)>
		Protected m_MPTotalAmount As Decimal

		<DataField("mp_last_check_date")>
		<DataMember(name:="MPLastCheckDate", EmitDefaultValue:=False)>
		Protected m_MPLastCheckDate As InsDateTime

		''' <summary>
		''' The naming split matches the CompColl pair: the column holds a last paid amount while
		''' the contract name says check amount. Clients bind to the DataMember name, so that string
		''' must not change.
		''' </summary>
		<DataField("mp_last_paid_amount")>
		<DataMember(name:="MPLastCheckAmount", EmitDefaultValue:=False)>
		Protected m_MPLastCheckAmount As Decimal

		''' <summary>
		''' Only the estimate columns carry the CCC prefix; the appraiser columns below do not, even
		''' though their contract names do.
		''' </summary>
		<DataField("CCC_estimate_date")>
		<DataMember(Name:="CCCEstimateDate", EmitDefaultValue:=False)>
		Protected m_CCCEstimateDate As InsDateTime

		''' <summary>
		''' The column holds a net total while the contract calls it an estimated amount. The
		''' estimate amount and the estimate date above are independent, so either can be set
		''' without the other.
		''' </summary>
		<DataField("CCC_net_total_amount")>
		<DataMember(Name:="CCCEstimatedAmount", EmitDefaultValue:=False)>
		Protected m_CCCEstimatedAmount As Decimal

		<DataField("appraiser_name")>
		<DataMember(Name:="CCCAppraiserName", EmitDefaultValue:=False)>
		Protected m_CCCAppraiserName As String

		<DataField("appraiser_phone_num")>
		<DataMember(Name:="CCCAppraiserPhone", EmitDefaultValue:=False)>
		Protected m_CCCAppraiserPhone As String

		''' <summary>
		''' The extension is an Integer, not a String. An extension entered as 007 is stored and
		''' sent as 7, and an unset extension reads as 0, the same as an explicit 0.
		''' </summary>
		<DataField("appraiser_phone_ext")>
		<DataMember(Name:="CCCAppraiserPhoneExt", EmitDefaultValue:=False)>
		Protected m_CCCAppraiserPhoneExt As Integer

		''' <summary>
		''' An enum field can hold any value of its underlying type, including one with no named
		''' member. Nothing in this class checks the value before storing it.
		''' </summary>
		<DataField("appraiser_phonetype_id")>
		<DataMember(Name:="CCCAppraiserPhoneTypeId", EmitDefaultValue:=False)>
		Protected m_CCCAppraiserPhoneTypeId As Enums.PhoneType

		''' <summary>
		''' Each adjuster contact block has a name, phone, extension, phone type and email. The
		''' CompColl, PD and MP blocks all follow this shape, while the appraiser block above has no
		''' email.
		''' </summary>
		<DataField("compcoll_adjuster_name")>
		<DataMember(Name:="CompCollAdjusterName", EmitDefaultValue:=False)>
		Protected m_CompCollAdjusterName As String

		<DataField("compcoll_adjuster_phone_num")>
		<DataMember(Name:="CompCollAdjusterPhone", EmitDefaultValue:=False)>
		Protected m_CompCollAdjusterPhone As String

		<DataField("compcoll_adjuster_phone_ext")>
		<DataMember(Name:="CompCollAdjusterPhoneExt", EmitDefaultValue:=False)>
		Protected m_CompCollAdjusterPhoneExt As Integer

		''' <summary>
		''' This column name drops the word adjuster while the contract name keeps it. The same
		''' holds for the pd_ and mp_ phone type columns and for all three email columns.
		''' </summary>
		<DataField("compcoll_phonetype_id")>
		<DataMember(Name:="CompCollAdjusterPhoneTypeId", EmitDefaultValue:=False)>
		Protected m_CompCollAdjusterPhoneTypeId As Enums.PhoneType

		<DataField("compcoll_email_address")>
		<DataMember(Name:="CompCollAdjusterEmail", EmitDefaultValue:=False)>
		Protected m_CompCollAdjusterEmail As String

		''' <summary>
		''' The PD block mirrors the CompColl contact block. Only the column prefix and the contract
		''' prefix differ.
		''' </summary>
		<DataField("pd_adjuster_name")>
		<DataMember(Name:="PDAdjusterName", EmitDefaultValue:=False)>
		Protected m_PDAdjusterName As String

		<DataField("pd_adjuster_phone_num")>
		<DataMember(Name:="PDAdjusterPhone", EmitDefaultValue:=False)>
		Protected m_PDAdjusterPhone As String

		<DataField("pd_adjuster_phone_ext")>
		<DataMember(Name:="PDAdjusterPhoneExt", EmitDefaultValue:=False)>
		Protected m_PDAdjusterPhoneExt As Integer

		<DataField("pd_phonetype_id")>
		<DataMember(Name:="PDAdjusterPhoneTypeId", EmitDefaultValue:=False)>
		Protected m_PDAdjusterPhoneTypeId As Enums.PhoneType

		<DataField("pd_email_address")>
		<DataMember(Name:="PDAdjusterEmail", EmitDefaultValue:=False)>
		Protected m_PDAdjusterEmail As String

		''' <summary>
		''' The MP contact block is the third copy of the same five-field layout. A new contact
		''' field needs a matching member, DataField, DataMember and property in each block.
		''' </summary>
		<DataField("mp_adjuster_name")>
		<DataMember(Name:="MPAdjusterName", EmitDefaultValue:=False)>
		Protected m_MPAdjusterName As String

		<DataField("mp_adjuster_phone_num")>
		<DataMember(Name:="MPAdjusterPhone", EmitDefaultValue:=False)>
		Protected m_MPAdjusterPhone As String

		<DataField("mp_adjuster_phone_ext")>
		<DataMember(Name:="MPAdjusterPhoneExt", EmitDefaultValue:=False)>
		Protected m_MPAdjusterPhoneExt As Integer

		<DataField("mp_phonetype_id")>
		<DataMember(Name:="MPAdjusterPhoneTypeId", EmitDefaultValue:=False)>
		Protected m_MPAdjusterPhoneTypeId As Enums.PhoneType

		''' <summary>
		''' Strings default to Nothing, not an empty string. An empty string is not a default value,
		''' so it is written, and a reader can tell an empty value from an unset one.
		''' </summary>
		<DataField("mp_email_address")>
		<DataMember(Name:="MPAdjusterEmail", EmitDefaultValue:=False)>
		Protected m_MPAdjusterEmail As String

		''' <summary>
		''' Because False is never emitted, only a True value ever appears in the payload.
		''' </summary>
		<DataMember(Name:="UserRestricted", EmitDefaultValue:=False)>
		Protected m_UserRestricted As Boolean

#End Region

#Region " Constructors "

		''' <summary>
		''' DataContractSerializer does not run this constructor when reading. Any member absent
		''' from the payload stays Nothing, and the lazy getters below are the only guard against
		''' that.
		''' </summary>
		Public Sub New()
		End Sub

#End Region

#Region " Public Properties "

		''' <summary>
		''' Unlike the string and date properties, this getter never returns Nothing. Because the
		''' getter has a side effect, even a read done only for inspection changes what gets
		''' serialized.
		''' </summary>
		Public Property PolicyImage As Policy.Image
			Get
				' Reading creates an empty image when none is set. After any read the member is no
				' longer Nothing, so it is written even with EmitDefaultValue False.
				If m_PolicyImage Is Nothing Then m_PolicyImage = New Policy.Image
				Return m_PolicyImage
			End Get
			Set(value As Policy.Image)
				' If Nothing ends up stored here, the next read replaces it with a new empty
				' image.
				Me.SetFieldValue(m_PolicyImage, value, "PolicyImage", True)
			End Set
		End Property

		''' <summary>
		''' The value-type getters return the field directly. An amount that was never set reads as
		''' 0 and cannot be told apart from a stored 0.
		''' </summary>
		Public Property CompCollTotalAmount() As Decimal
			Get
				Return m_CompCollTotalAmount
			End Get
			Set(value As Decimal)
				' Every setter passes its own property name to SetFieldValue as a string literal.
				' Renaming a property means changing this literal too, or the name passed will no
				' longer match the property.
				Me.SetFieldValue(m_CompCollTotalAmount, value, "CompCollTotalAmount", True)
			End Set
		End Property

		Public Property CompCollLastCheckDate() As InsDateTime
			Get
				Return m_CompCollLastCheckDate
			End Get
			Set(value As InsDateTime)
				Me.SetFieldValue(m_CompCollLastCheckDate, value, "CompCollLastCheckDate", True)
			End Set
		End Property

		Public Property CompCollLastCheckAmount() As Decimal
			Get
				Return m_CompCollLastCheckAmount
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_CompCollLastCheckAmount, value, "CompCollLastCheckAmount", True)
			End Set
		End Property

		Public Property MPTotalAmount() As Decimal
			Get
				Return m_MPTotalAmount
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_MPTotalAmount, value, "MPTotalAmount", True)
			End Set
		End Property

		Public Property MPLastCheckDate() As InsDateTime
			Get
				Return m_MPLastCheckDate
			End Get
			Set(value As InsDateTime)
				Me.SetFieldValue(m_MPLastCheckDate, value, "MPLastCheckDate", True)
			End Set
		End Property

		Public Property MPLastCheckAmount() As Decimal
			Get
				Return m_MPLastCheckAmount
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_MPLastCheckAmount, value, "MPLastCheckAmount", True)
			End Set
		End Property

		''' <summary>
		''' The estimate date can be left unset while an estimated amount is present. Code reading
		''' the two should not assume that one implies the other.
		''' </summary>
		Public Property CCCEstimateDate() As InsDateTime
			Get
				Return m_CCCEstimateDate
			End Get
			Set(value As InsDateTime)
				Me.SetFieldValue(m_CCCEstimateDate, value, "CCCEstimateDate", True)
			End Set
		End Property

		Public Property CCCEstimatedAmount() As Decimal
			Get
				Return m_CCCEstimatedAmount
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_CCCEstimatedAmount, value, "CCCEstimatedAmount", True)
			End Set
		End Property

		Public Property CCCAppraiserName() As String
			Get
				' This getter returns Nothing when no name was set or none arrived in the payload.
				' Callers must check before using it, because only PolicyImage and the two
				' adjuster collections are created on demand.
				Return m_CCCAppraiserName
			End Get
			Set(value As String)
				Me.SetFieldValue(m_CCCAppraiserName, value, "CCCAppraiserName", True)
			End Set
		End Property

		Public Property CCCAppraiserPhone() As String
			Get
				Return m_CCCAppraiserPhone
			End Get
			Set(value As String)
				Me.SetFieldValue(m_CCCAppraiserPhone, value, "CCCAppraiserPhone", True)
			End Set
		End Property

		Public Property CCCAppraiserPhoneExt() As Integer
			Get
				Return m_CCCAppraiserPhoneExt
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_CCCAppraiserPhoneExt, value, "CCCAppraiserPhoneExt", True)
			End Set
		End Property

		Public Property CCCAppraiserPhoneTypeId() As Enums.PhoneType
			Get
				Return m_CCCAppraiserPhoneTypeId
			End Get
			Set(value As Enums.PhoneType)
				Me.SetFieldValue(m_CCCAppraiserPhoneTypeId, value, "CCCAppraiserPhoneTypeId", True)
			End Set
		End Property

		Public Property CompCollAdjusterName() As String
			Get
				Return m_CompCollAdjusterName
			End Get
			Set(value As String)
				Me.SetFieldValue(m_CompCollAdjusterName, value, "CompCollAdjusterName", True)
			End Set
		End Property

		Public Property CompCollAdjusterPhone() As String
			Get
				Return m_CompCollAdjusterPhone
			End Get
			Set(value As String)
				Me.SetFieldValue(m_CompCollAdjusterPhone, value, "CompCollAdjusterPhone", True)
			End Set
		End Property

		Public Property CompCollAdjusterPhoneExt() As Integer
			Get
				' An Integer extension has no separate "none" state. 0 is both the unset value and
				' the value that is left out of the payload.
				Return m_CompCollAdjusterPhoneExt
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_CompCollAdjusterPhoneExt, value, "CompCollAdjusterPhoneExt", True)
			End Set
		End Property

		Public Property CompCollAdjusterPhoneTypeId() As Enums.PhoneType
			Get
				Return m_CompCollAdjusterPhoneTypeId
			End Get
			Set(value As Enums.PhoneType)
				Me.SetFieldValue(m_CompCollAdjusterPhoneTypeId, value, "CompCollAdjusterPhoneTypeId", True)
			End Set
		End Property

		Public Property CompCollAdjusterEmail() As String
			Get
				Return m_CompCollAdjusterEmail
			End Get
			Set(value As String)
				Me.SetFieldValue(m_CompCollAdjusterEmail, value, "CompCollAdjusterEmail", True)
			End Set
		End Property

		Public Property PDAdjusterName() As String
			Get
				Return m_PDAdjusterName
			End Get
			Set(value As String)
				Me.SetFieldValue(m_PDAdjusterName, value, "PDAdjusterName", True)
			End Set
		End Property

		Public Property PDAdjusterPhone() As String
			Get
				Return m_PDAdjusterPhone
			End Get
			Set(value As String)
				Me.SetFieldValue(m_PDAdjusterPhone, value, "PDAdjusterPhone", True)
			End Set
		End Property

		Public Property PDAdjusterPhoneExt() As Integer
			Get
				Return m_PDAdjusterPhoneExt
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_PDAdjusterPhoneExt, value, "PDAdjusterPhoneExt", True)
			End Set
		End Property

		Public Property PDAdjusterPhoneTypeId() As Enums.PhoneType
			Get
				Return m_PDAdjusterPhoneTypeId
			End Get
			Set(value As Enums.PhoneType)
				Me.SetFieldValue(m_PDAdjusterPhoneTypeId, value, "PDAdjusterPhoneTypeId", True)
			End Set
		End Property

		Public Property PDAdjusterEmail() As String
			Get
				' Email is carried as a plain string. This class does no format check, so whatever
				' the setter receives is what gets stored and serialized.
				Return m_PDAdjusterEmail
			End Get
			Set(value As String)
				Me.SetFieldValue(m_PDAdjusterEmail, value, "PDAdjusterEmail", True)
			End Set
		End Property

		Public Property MPAdjusterName() As String
			Get
				Return m_MPAdjusterName
			End Get
			Set(value As String)
				Me.SetFieldValue(m_MPAdjusterName, value, "MPAdjusterName", True)
			End Set
		End Property

		Public Property MPAdjusterPhone() As String
			Get
				Return m_MPAdjusterPhone
			End Get
			Set(value As String)
				Me.SetFieldValue(m_MPAdjusterPhone, value, "MPAdjusterPhone", True)
			End Set
		End Property

		Public Property MPAdjusterPhoneExt() As Integer
			Get
				Return m_MPAdjusterPhoneExt
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_MPAdjusterPhoneExt, value, "MPAdjusterPhoneExt", True)
			End Set
		End Property

		Public Property MPAdjusterPhoneTypeId() As Enums.PhoneType
			Get
				Return m_MPAdjusterPhoneTypeId
			End Get
			Set(value As Enums.PhoneType)
				Me.SetFieldValue(m_MPAdjusterPhoneTypeId, value, "MPAdjusterPhoneTypeId", True)
			End Set
		End Property

		Public Property MPAdjusterEmail() As String
			Get
				Return m_MPAdjusterEmail
			End Get
			Set(value As String)
				Me.SetFieldValue(m_MPAdjusterEmail, value, "MPAdjusterEmail", True)
			End Set
		End Property

		<DataMember(Name:="ClaimAdjusters", EmitDefaultValue:=False)>
		Protected m_ClaimAdjusters As InsCollection(Of InquiryPersonnel)
		''' <summary>
		''' Both adjuster lists hold InquiryPersonnel items. This class never adds to them itself,
		''' so whatever they contain comes from callers or from a deserialized payload.
		''' </summary>
		Public Property ClaimAdjusters() As InsCollection(Of InquiryPersonnel)
			Get
				' Both adjuster collections are created on first read, so callers can add to the
				' returned collection without a null check. A read also makes the collection
				' non-Nothing for serialization.
				If m_ClaimAdjusters Is Nothing Then m_ClaimAdjusters = New InsCollection(Of InquiryPersonnel)
				Return m_ClaimAdjusters
			End Get
			Set(value As InsCollection(Of InquiryPersonnel))
				' If Nothing is stored here, the next read yields a fresh empty collection instead
				' of Nothing. Any items in a collection a caller kept from before are then no
				' longer part of this object.
				Me.SetFieldValue(m_ClaimAdjusters, value, "ClaimAdjusters", True)
			End Set
		End Property

		''' <summary>
		''' Like PolicyImage, the two adjuster collections have only a DataMember and no DataField.
		''' </summary>
		<DataMember(Name:="FeaturesAdjusters", EmitDefaultValue:=False)>
		Protected m_FeaturesAdjusters As InsCollection(Of InquiryPersonnel)
		Public Property FeaturesAdjusters() As InsCollection(Of InquiryPersonnel)
			Get
				' This getter creates a collection separate from ClaimAdjusters. The two share no
				' items unless a caller adds the same object to both.
				If m_FeaturesAdjusters Is Nothing Then m_FeaturesAdjusters = New InsCollection(Of InquiryPersonnel)
				Return m_FeaturesAdjusters
			End Get
			Set(value As InsCollection(Of InquiryPersonnel))
				Me.SetFieldValue(m_FeaturesAdjusters, value, "FeaturesAdjusters", True)
			End Set
		End Property

		''' <summary>
		''' No code in this class reads the flag. It is carried as plain data, and only True ever
		''' appears as an element in the payload.
		''' </summary>
		Public Property UserRestricted() As Boolean
			Get
				Return m_UserRestricted
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_UserRestricted, value, "UserRestricted", True)
			End Set
		End Property

#End Region

#Region " Serialization Code "

		''' <summary>
		''' The serializer calls this just before writing the object, and a binary formatter honours
		''' the same attribute. The body is empty, so fields, including any PolicyImage or
		''' collection created by an earlier read, are written as they stand.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		''' <summary>
		''' This is called after the object has been written. It changes nothing, so the object is
		''' the same after serialization as before.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		''' <summary>
		''' This is called once every member present in the payload has been read. The body is empty
		''' and the constructor is not run, so absent members keep their type defaults until a lazy
		''' getter fills PolicyImage or a collection.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

#End Region

	End Class

End Namespace
