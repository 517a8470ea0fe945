' Holds the fields of one record with the code FP01 as strings plus one date, and renders them as
' a single fixed-width text line. Each property setter passes its backing field to the inherited
' SetFieldValue. ToString trims, truncates and pads every value to a set column width, in a set
' order. Three serialization hooks manage data contract serialization. Before writing, blank
' strings and an empty date are switched to their "nothing" state so the serializer leaves them
' out. Afterwards, and after reading, they are switched back to empty, so normal code finds
' non-null strings.
#Region " Imports "

Imports System
Imports System.Text
Imports System.Runtime.Serialization

#End Region

Namespace Objects.ThirdParty

#Region " Classes "

	''' <summary>
	''' The data contract namespace and each DataMember Name define the serialized form. Renaming
	''' either one means existing serialized data no longer maps onto these fields, even if the
	''' property names stay the same.
	''' </summary>
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class CurrentCarrierFP01
		Inherits InsObject

		'Record Code	ContributingCompanyAMBestNumber	PolicyNumber	InsuranceType	ChangeEffectiveDate	AgentNameLast	AgentNameFirst	AgentMailAddressHouseNumber	AgentMailAddressStreetName	AgentMailAddressAptNumber	
		'AgentMailAddressCity	AgentMailAddressState	AgentMailAddressZipCode	AgentMailAddressZipCode4	AgentTelephoneAreaCode	AgentTelephoneNumber	AgentTelephoneExtension	PayableTo	
		'RemittanceMailAddressHouseNumber	RemittanceMailAddressStreetName	RemittanceMailAddressAptNumber	RemittanceMailAddressCity	RemittanceMailAddressState	RemittanceMailAddressZipCode	RemittanceMailAddressZipCode4	
		'RemittanceTelephoneAreaCode	RemittanceTelephoneNumber	RemittanceTelephoneExtension	PremiumInstallmentAmount	PremiumIncreasedAmount	NotificationPolicyType	UserData	Filler

#Region " Properties "

		''' <summary>
		''' Starts as the record code and has no setter, so only deserialization can replace it.
		''' ToString writes it first and unpadded, so its length sets the offset of every later
		''' column.
		''' </summary>
		<DataMember(Name:="RecordCode", EmitDefaultValue:=False)>
		Private m_RecordCode As String = "FP01"

		''' <summary>
		''' EmitDefaultValue:=False makes the serializer omit a member only when it holds its
		''' default, which is Nothing for strings. An empty string is still written, which is why
		''' OnSerializingMethod turns blank values into Nothing first.
		''' </summary>
		<DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)>
		Private m_ContributingCompanyAMBestNumber As String = String.Empty

		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Private m_PolicyNumber As String = String.Empty

		<DataMember(Name:="InsuranceType", EmitDefaultValue:=False)>
		Private m_InsuranceType As String = String.Empty

		''' <summary>
		''' Has no initializer, unlike the string fields. Its empty state is managed by the
		''' InsDateTime members that the serialization hooks call (IsEmpty, SetToNothing, IsNothing,
		''' SetToEmpty).
		''' </summary>
		<DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)>
		Private m_ChangeEffectiveDate As InsDateTime

		<DataMember(Name:="AgentNameLast", EmitDefaultValue:=False)>
		Private m_AgentNameLast As String = String.Empty

		<DataMember(Name:="AgentNameFirst", EmitDefaultValue:=False)>
		Private m_AgentNameFirst As String = String.Empty

		<DataMember(Name:="AgentMailAddressHouseNumber", EmitDefaultValue:=False)>
		Private m_AgentMailAddressHouseNumber As String = String.Empty

		<DataMember(Name:="AgentMailAddressStreetName", EmitDefaultValue:=False)>
		Private m_AgentMailAddressStreetName As String = String.Empty

		<DataMember(Name:="AgentMailAddressAptNumber", EmitDefaultValue:=False)>
		Private m_AgentMailAddressAptNumber As String = String.Empty

		<DataMember(Name:="AgentMailAddressCity", EmitDefaultValue:=False)>
		Private m_AgentMailAddressCity As String = String.Empty

		<DataMember(Name:="AgentMailAddressState", EmitDefaultValue:=False)>
		Private m_AgentMailAddressState As String = String.Empty

		<DataMember(Name:="AgentMailAddressZipCode", EmitDefaultValue:=False)>
		Private m_AgentMailAddressZipCode As String = String.Empty

		<DataMember(Name:="AgentMailAddressZipCode4", EmitDefaultValue:=False)>
		Private m_AgentMailAddressZipCode4 As String = String.Empty

		<DataMember(Name:="AgentTelephoneAreaCode", EmitDefaultValue:=False)>
		Private m_AgentTelephoneAreaCode As String = String.Empty

		<DataMember(Name:="AgentTelephoneNumber", EmitDefaultValue:=False)>
		Private m_AgentTelephoneNumber As String = String.Empty

		<DataMember(Name:="AgentTelephoneExtension", EmitDefaultValue:=False)>
		Private m_AgentTelephoneExtension As String = String.Empty

		<DataMember(Name:="PayableTo", EmitDefaultValue:=False)>
		Private m_PayableTo As String = String.Empty

		<DataMember(Name:="RemittanceMailAddressHouseNumber", EmitDefaultValue:=False)>
		Private m_RemittanceMailAddressHouseNumber As String = String.Empty

		<DataMember(Name:="RemittanceMailAddressStreetName", EmitDefaultValue:=False)>
		Private m_RemittanceMailAddressStreetName As String = String.Empty

		<DataMember(Name:="RemittanceMailAddressAptNumber", EmitDefaultValue:=False)>
		Private m_RemittanceMailAddressAptNumber As String = String.Empty

		<DataMember(Name:="RemittanceMailAddressCity", EmitDefaultValue:=False)>
		Private m_RemittanceMailAddressCity As String = String.Empty

		<DataMember(Name:="RemittanceMailAddressState", EmitDefaultValue:=False)>
		Private m_RemittanceMailAddressState As String = String.Empty

		<DataMember(Name:="RemittanceMailAddressZipCode", EmitDefaultValue:=False)>
		Private m_RemittanceMailAddressZipCode As String = String.Empty

		<DataMember(Name:="RemittanceMailAddressZipCode4", EmitDefaultValue:=False)>
		Private m_RemittanceMailAddressZipCode4 As String = String.Empty

		<DataMember(Name:="RemittanceTelephoneAreaCode", EmitDefaultValue:=False)>
		Private m_RemittanceTelephoneAreaCode As String = String.Empty

		<DataMember(Name:="RemittanceTelephoneNumber", EmitDefaultValue:=False)>
		Private m_RemittanceTelephoneNumber As String = String.Empty

		<DataMember(Name:="RemittanceTelephoneExtension", EmitDefaultValue:=False)>
		Private m_RemittanceTelephoneExtension As String = String.Empty

		''' <summary>
		''' Amounts are kept as text, not numbers. ToString removes any "." from them rather than
		''' formatting a numeric value, so the digits must already be in the form the output
		''' expects.
		''' </summary>
		<DataMember(Name:="PremiumInstallmentAmount", EmitDefaultValue:=False)>
		Private m_PremiumInstallmentAmount As String = String.Empty

		<DataMember(Name:="PremiumIncreasedAmount", EmitDefaultValue:=False)>
		Private m_PremiumIncreasedAmount As String = String.Empty

		<DataMember(Name:="NotificationPolicyType", EmitDefaultValue:=False)>
		Private m_NotificationPolicyType As String = String.Empty

		''' <summary>
		''' Written last among the data fields, in a 166-column slot. Longer text is cut to its
		''' first 166 characters after trimming.
		''' </summary>
		<DataMember(Name:="UserData", EmitDefaultValue:=False)>
		Private m_UserData As String = String.Empty

		''' <summary>
		''' Read-only, so callers cannot change the record type that ToString emits at the start of
		''' the line.
		''' </summary>
		Public ReadOnly Property RecordCode As String
			Get
				Return m_RecordCode
			End Get
		End Property

		''' <summary>
		''' Every setter in this class passes the backing field, the new value, a name string equal
		''' to the property name, and True to the inherited SetFieldValue. New properties should
		''' follow the same pattern and keep that string matching their own name.
		''' </summary>
		Public Property ContributingCompanyAMBestNumber As String
			Get
				Return m_ContributingCompanyAMBestNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_ContributingCompanyAMBestNumber, value, "ContributingCompanyAMBestNumber", True)
			End Set
		End Property

		Public Property PolicyNumber As String
			Get
				Return m_PolicyNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber", True)
			End Set
		End Property

		Public Property InsuranceType As String
			Get
				Return m_InsuranceType
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_InsuranceType, value, "InsuranceType", True)
			End Set
		End Property

		''' <summary>
		''' Uses the same setter call as the string properties, with the InsDateTime type argument.
		''' </summary>
		Public Property ChangeEffectiveDate As InsDateTime
			Get
				Return m_ChangeEffectiveDate
			End Get
			Set(value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(m_ChangeEffectiveDate, value, "ChangeEffectiveDate", True)
			End Set
		End Property

		Public Property AgentNameLast As String
			Get
				Return m_AgentNameLast
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentNameLast, value, "AgentNameLast", True)
			End Set
		End Property

		Public Property AgentNameFirst As String
			Get
				Return m_AgentNameFirst
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentNameFirst, value, "AgentNameFirst", True)
			End Set
		End Property

		Public Property AgentMailAddressHouseNumber As String
			Get
				Return m_AgentMailAddressHouseNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentMailAddressHouseNumber, value, "AgentMailAddressHouseNumber", True)
			End Set
		End Property

		Public Property AgentMailAddressStreetName As String
			Get
				Return m_AgentMailAddressStreetName
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentMailAddressStreetName, value, "AgentMailAddressStreetName", True)
			End Set
		End Property

		Public Property AgentMailAddressAptNumber As String
			Get
				Return m_AgentMailAddressAptNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentMailAddressAptNumber, value, "AgentMailAddressAptNumber", True)
			End Set
		End Property

		Public Property AgentMailAddressCity As String
			Get
				Return m_AgentMailAddressCity
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentMailAddressCity, value, "AgentMailAddressCity", True)
			End Set
		End Property

		Public Property AgentMailAddressState As String
			Get
				Return m_AgentMailAddressState
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentMailAddressState, value, "AgentMailAddressState", True)
			End Set
		End Property

		Public Property AgentMailAddressZipCode As String
			Get
				Return m_AgentMailAddressZipCode
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentMailAddressZipCode, value, "AgentMailAddressZipCode", True)
			End Set
		End Property

		Public Property AgentMailAddressZipCode4 As String
			Get
				Return m_AgentMailAddressZipCode4
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentMailAddressZipCode4, value, "AgentMailAddressZipCode4", True)
			End Set
		End Property

		Public Property AgentTelephoneAreaCode As String
			Get
				Return m_AgentTelephoneAreaCode
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentTelephoneAreaCode, value, "AgentTelephoneAreaCode", True)
			End Set
		End Property

		Public Property AgentTelephoneNumber As String
			Get
				Return m_AgentTelephoneNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentTelephoneNumber, value, "AgentTelephoneNumber", True)
			End Set
		End Property

		Public Property AgentTelephoneExtension As String
			Get
				Return m_AgentTelephoneExtension
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_AgentTelephoneExtension, value, "AgentTelephoneExtension", True)
			End Set
		End Property

		Public Property PayableTo As String
			Get
				Return m_PayableTo
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_PayableTo, value, "PayableTo", True)
			End Set
		End Property

		Public Property RemittanceMailAddressHouseNumber As String
			Get
				Return m_RemittanceMailAddressHouseNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceMailAddressHouseNumber, value, "RemittanceMailAddressHouseNumber", True)
			End Set
		End Property

		Public Property RemittanceMailAddressStreetName As String
			Get
				Return m_RemittanceMailAddressStreetName
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceMailAddressStreetName, value, "RemittanceMailAddressStreetName", True)
			End Set
		End Property

		Public Property RemittanceMailAddressAptNumber As String
			Get
				Return m_RemittanceMailAddressAptNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceMailAddressAptNumber, value, "RemittanceMailAddressAptNumber", True)
			End Set
		End Property

		Public Property RemittanceMailAddressCity As String
			Get
				Return m_RemittanceMailAddressCity
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceMailAddressCity, value, "RemittanceMailAddressCity", True)
			End Set
		End Property

		Public Property RemittanceMailAddressState As String
			Get
				Return m_RemittanceMailAddressState
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceMailAddressState, value, "RemittanceMailAddressState", True)
			End Set
		End Property

		Public Property RemittanceMailAddressZipCode As String
			Get
				Return m_RemittanceMailAddressZipCode
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceMailAddressZipCode, value, "RemittanceMailAddressZipCode", True)
			End Set
		End Property

		Public Property RemittanceMailAddressZipCode4 As String
			Get
				Return m_RemittanceMailAddressZipCode4
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceMailAddressZipCode4, value, "RemittanceMailAddressZipCode4", True)
			End Set
		End Property

		Public Property RemittanceTelephoneAreaCode As String
			Get
				Return m_RemittanceTelephoneAreaCode
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceTelephoneAreaCode, value, "RemittanceTelephoneAreaCode", True)
			End Set
		End Property

		Public Property RemittanceTelephoneNumber As String
			Get
				Return m_RemittanceTelephoneNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceTelephoneNumber, value, "RemittanceTelephoneNumber", True)
			End Set
		End Property

		Public Property RemittanceTelephoneExtension As String
			Get
				Return m_RemittanceTelephoneExtension
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_RemittanceTelephoneExtension, value, "RemittanceTelephoneExtension", True)
			End Set
		End Property

		''' <summary>
		''' Stored as typed, for example "123.45". The dot is stripped only when the line is built,
		''' not when the value is set.
		''' </summary>
		Public Property PremiumInstallmentAmount As String
			Get
				Return m_PremiumInstallmentAmount
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_PremiumInstallmentAmount, value, "PremiumInstallmentAmount", True)
			End Set
		End Property

		Public Property PremiumIncreasedAmount As String
			Get
				Return m_PremiumIncreasedAmount
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_PremiumIncreasedAmount, value, "PremiumIncreasedAmount", True)
			End Set
		End Property

		Public Property NotificationPolicyType As String
			Get
				Return m_NotificationPolicyType
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_NotificationPolicyType, value, "NotificationPolicyType", True)
			End Set
		End Property

		Public Property UserData As String
			Get
				Return m_UserData
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_UserData, value, "UserData", True)
			End Set
		End Property

#End Region

#Region " Methods "

		''' <summary>
		''' Builds one record line by appending fields in a fixed order. Each field's position
		''' depends on the total width of everything before it. With the four-character record code
		''' and an eight-character date, the line is 999 characters followed by CRLF. Changing a
		''' width or inserting a field moves every later column.
		''' </summary>
		Public Overrides Function ToString() As String
			Dim str As New StringBuilder

			' Appended without trimming or padding; it is the only field treated this way.
			str.Append(RecordCode)
			' Each field is trimmed, then cut to its width with Left, then padded. Numeric-style
			' fields get leading zeros. For example, "123" becomes "00123", and "1234567" is cut
			' to "12345". Trimming first stops leading blanks from using up the width.
			str.Append(Left(ContributingCompanyAMBestNumber.SafeValue().Trim, 5).PadLeft(5, "0"c))
			' Text fields are left-justified and filled with spaces. For example, "AB12" becomes
			' "AB12" followed by 16 spaces. Longer values keep only their first 20 characters.
			str.Append(Left(PolicyNumber.SafeValue().Trim, 20).PadRight(20, " "c))
			str.Append(Left(InsuranceType.SafeValue().Trim, 2).PadRight(2, " "c))
			' The date is written as yyyyMMdd. Any "18000101" in that text is replaced with
			' "00000000", so a date that renders as 1 January 1800 appears as eight zeros. Any
			' other date, such as 20240315, is written unchanged.
			str.Append(Replace(ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))
			' The agent name slots take 28 columns for the last name and 20 for the first, both
			' space-padded on the right.
			str.Append(Left(AgentNameLast.SafeValue().Trim, 28).PadRight(28, " "c))
			str.Append(Left(AgentNameFirst.SafeValue().Trim, 20).PadRight(20, " "c))
			' The house number is space-padded like text, not zero-filled, so "12B" becomes "12B"
			' followed by six spaces.
			str.Append(Left(AgentMailAddressHouseNumber.SafeValue().Trim, 9).PadRight(9, " "c))
			str.Append(Left(AgentMailAddressStreetName.SafeValue().Trim, 20).PadRight(20, " "c))
			str.Append(Left(AgentMailAddressAptNumber.SafeValue().Trim, 5).PadRight(5, " "c))
			str.Append(Left(AgentMailAddressCity.SafeValue().Trim, 20).PadRight(20, " "c))
			str.Append(Left(AgentMailAddressState.SafeValue().Trim, 2).PadRight(2, " "c))
			' ZIP fields are zero-filled on the left: "501" becomes "00501". An empty ZIP+4
			' becomes "0000", so empty numeric fields produce all zeros instead of blanks.
			str.Append(Left(AgentMailAddressZipCode.SafeValue().Trim, 5).PadLeft(5, "0"c))
			str.Append(Left(AgentMailAddressZipCode4.SafeValue().Trim, 4).PadLeft(4, "0"c))
			' The phone number is split into 3, 7 and 4 columns. Only trimming is applied before
			' truncation, so any punctuation counts toward the width. For example, "555-1234" is
			' cut to "555-123" and then written as is.
			str.Append(Left(AgentTelephoneAreaCode.SafeValue().Trim, 3).PadLeft(3, "0"c))
			str.Append(Left(AgentTelephoneNumber.SafeValue().Trim, 7).PadLeft(7, "0"c))
			str.Append(Left(AgentTelephoneExtension.SafeValue().Trim, 4).PadLeft(4, "0"c))
			' The widest single field in the line, 50 columns, space-padded on the right.
			str.Append(Left(PayableTo.SafeValue().Trim, 50).PadRight(50, " "c))
			' The remittance address and phone use the same widths and padding as the agent block:
			' 9, 20, 5, 20, 2, 5, 4, 3, 7 and 4 columns.
			str.Append(Left(RemittanceMailAddressHouseNumber.SafeValue().Trim, 9).PadRight(9, " "c))
			str.Append(Left(RemittanceMailAddressStreetName.SafeValue().Trim, 20).PadRight(20, " "c))
			str.Append(Left(RemittanceMailAddressAptNumber.SafeValue().Trim, 5).PadRight(5, " "c))
			str.Append(Left(RemittanceMailAddressCity.SafeValue().Trim, 20).PadRight(20, " "c))
			str.Append(Left(RemittanceMailAddressState.SafeValue().Trim, 2).PadRight(2, " "c))
			str.Append(Left(RemittanceMailAddressZipCode.SafeValue().Trim, 5).PadLeft(5, "0"c))
			str.Append(Left(RemittanceMailAddressZipCode4.SafeValue().Trim, 4).PadLeft(4, "0"c))
			str.Append(Left(RemittanceTelephoneAreaCode.SafeValue().Trim, 3).PadLeft(3, "0"c))
			str.Append(Left(RemittanceTelephoneNumber.SafeValue().Trim, 7).PadLeft(7, "0"c))
			str.Append(Left(RemittanceTelephoneExtension.SafeValue().Trim, 4).PadLeft(4, "0"c))
			' Every "." is removed, then the result is cut to 7 characters and zero-filled. For
			' example, "123.45" becomes "12345", then "0012345", and "123.4" becomes "0001234".
			' The number of decimal digits typed therefore changes the value that is written.
			str.Append(Left(PremiumInstallmentAmount.SafeValue().Trim.Replace(".", ""), 7).PadLeft(7, "0"c))
			str.Append(Left(PremiumIncreasedAmount.SafeValue().Trim.Replace(".", ""), 7).PadLeft(7, "0"c))
			' The policy type is written left-justified in 5 columns, followed by a block of 10
			' blank columns.
			str.Append(Left(NotificationPolicyType.SafeValue().Trim, 5).PadRight(5, " "c))
			str.Append(Space(10))
			' UserData is followed by 509 spaces and CRLF, which fill out the record. Appending
			' several results one after another gives one record per line.
			str.Append(Left(UserData.SafeValue().Trim, 166).PadRight(166, " "c))
			str.Append(Space(509) & vbCrLf)

			' StringBuilder collects all the appends, so the line is assembled once and returned
			' as a single string.
			Return str.ToString()
		End Function

		''' <summary>
		''' Runs before the serializer reads the fields. Strings that are empty or whitespace-only
		''' are set to Nothing so that EmitDefaultValue:=False leaves them out. After
		''' OnSerializedMethod runs, these values come back as String.Empty, so a value of only
		''' spaces does not survive a serialize call in memory.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_ContributingCompanyAMBestNumber) Then m_ContributingCompanyAMBestNumber = Nothing
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
			If String.IsNullOrWhiteSpace(m_InsuranceType) Then m_InsuranceType = Nothing
			If String.IsNullOrWhiteSpace(m_AgentNameLast) Then m_AgentNameLast = Nothing
			If String.IsNullOrWhiteSpace(m_AgentNameFirst) Then m_AgentNameFirst = Nothing
			If String.IsNullOrWhiteSpace(m_AgentMailAddressHouseNumber) Then m_AgentMailAddressHouseNumber = Nothing
			If String.IsNullOrWhiteSpace(m_AgentMailAddressStreetName) Then m_AgentMailAddressStreetName = Nothing
			If String.IsNullOrWhiteSpace(m_AgentMailAddressCity) Then m_AgentMailAddressCity = Nothing
			If String.IsNullOrWhiteSpace(m_AgentMailAddressState) Then m_AgentMailAddressState = Nothing
			If String.IsNullOrWhiteSpace(m_AgentMailAddressZipCode) Then m_AgentMailAddressZipCode = Nothing
			If String.IsNullOrWhiteSpace(m_AgentMailAddressZipCode4) Then m_AgentMailAddressZipCode4 = Nothing
			If String.IsNullOrWhiteSpace(m_AgentTelephoneAreaCode) Then m_AgentTelephoneAreaCode = Nothing
			If String.IsNullOrWhiteSpace(m_AgentTelephoneNumber) Then m_AgentTelephoneNumber = Nothing
			If String.IsNullOrWhiteSpace(m_AgentTelephoneExtension) Then m_AgentTelephoneExtension = Nothing
			If String.IsNullOrWhiteSpace(m_PayableTo) Then m_PayableTo = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceMailAddressHouseNumber) Then m_RemittanceMailAddressHouseNumber = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceMailAddressStreetName) Then m_RemittanceMailAddressStreetName = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceMailAddressAptNumber) Then m_RemittanceMailAddressAptNumber = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceMailAddressCity) Then m_RemittanceMailAddressCity = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceMailAddressState) Then m_RemittanceMailAddressState = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceMailAddressZipCode) Then m_RemittanceMailAddressZipCode = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceMailAddressZipCode4) Then m_RemittanceMailAddressZipCode4 = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceTelephoneAreaCode) Then m_RemittanceTelephoneAreaCode = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceTelephoneNumber) Then m_RemittanceTelephoneNumber = Nothing
			If String.IsNullOrWhiteSpace(m_RemittanceTelephoneExtension) Then m_RemittanceTelephoneExtension = Nothing
			If String.IsNullOrWhiteSpace(m_PremiumInstallmentAmount) Then m_PremiumInstallmentAmount = Nothing
			If String.IsNullOrWhiteSpace(m_PremiumIncreasedAmount) Then m_PremiumIncreasedAmount = Nothing
			If String.IsNullOrWhiteSpace(m_NotificationPolicyType) Then m_NotificationPolicyType = Nothing
			If String.IsNullOrWhiteSpace(m_UserData) Then m_UserData = Nothing
			' An empty date is moved to its nothing state so the date is handled like the blank
			' strings above.
			If m_ChangeEffectiveDate.IsEmpty() Then m_ChangeEffectiveDate.SetToNothing()
		End Sub

		''' <summary>
		''' Runs after serialization to undo OnSerializingMethod. It turns the nulled fields back
		''' into String.Empty so the getters and ToString again see non-null strings. A field added
		''' to one hook's list has to be added to the others as well.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
			If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
			If m_AgentNameLast Is Nothing Then m_AgentNameLast = String.Empty
			If m_AgentNameFirst Is Nothing Then m_AgentNameFirst = String.Empty
			If m_AgentMailAddressHouseNumber Is Nothing Then m_AgentMailAddressHouseNumber = String.Empty
			If m_AgentMailAddressStreetName Is Nothing Then m_AgentMailAddressStreetName = String.Empty
			If m_AgentMailAddressCity Is Nothing Then m_AgentMailAddressCity = String.Empty
			If m_AgentMailAddressState Is Nothing Then m_AgentMailAddressState = String.Empty
			If m_AgentMailAddressZipCode Is Nothing Then m_AgentMailAddressZipCode = String.Empty
			If m_AgentMailAddressZipCode4 Is Nothing Then m_AgentMailAddressZipCode4 = String.Empty
			If m_AgentTelephoneAreaCode Is Nothing Then m_AgentTelephoneAreaCode = String.Empty
			If m_AgentTelephoneNumber Is Nothing Then m_AgentTelephoneNumber = String.Empty
			If m_AgentTelephoneExtension Is Nothing Then m_AgentTelephoneExtension = String.Empty
			If m_PayableTo Is Nothing Then m_PayableTo = String.Empty
			If m_RemittanceMailAddressHouseNumber Is Nothing Then m_RemittanceMailAddressHouseNumber = String.Empty
			If m_RemittanceMailAddressStreetName Is Nothing Then m_RemittanceMailAddressStreetName = String.Empty
			If m_RemittanceMailAddressAptNumber Is Nothing Then m_RemittanceMailAddressAptNumber = String.Empty
			If m_RemittanceMailAddressCity Is Nothing Then m_RemittanceMailAddressCity = String.Empty
			If m_RemittanceMailAddressState Is Nothing Then m_RemittanceMailAddressState = String.Empty
			If m_RemittanceMailAddressZipCode Is Nothing Then m_RemittanceMailAddressZipCode = String.Empty
			If m_RemittanceMailAddressZipCode4 Is Nothing Then m_RemittanceMailAddressZipCode4 = String.Empty
			If m_RemittanceTelephoneAreaCode Is Nothing Then m_RemittanceTelephoneAreaCode = String.Empty
			If m_RemittanceTelephoneNumber Is Nothing Then m_RemittanceTelephoneNumber = String.Empty
			If m_RemittanceTelephoneExtension Is Nothing Then m_RemittanceTelephoneExtension = String.Empty
			If m_PremiumInstallmentAmount Is Nothing Then m_PremiumInstallmentAmount = String.Empty
			If m_PremiumIncreasedAmount Is Nothing Then m_PremiumIncreasedAmount = String.Empty
			If m_NotificationPolicyType Is Nothing Then m_NotificationPolicyType = String.Empty
			If m_UserData Is Nothing Then m_UserData = String.Empty
			' Returns the date from its nothing state to empty, the reverse of the step in
			' OnSerializingMethod.
			If m_ChangeEffectiveDate.IsNothing Then m_ChangeEffectiveDate.SetToEmpty()
		End Sub

		''' <summary>
		''' DataContractSerializer does not run field initializers or constructors, so any member
		''' missing from the input arrives as Nothing. This hook replaces each of those with
		''' String.Empty, so a freshly deserialized object has the same non-null strings as a newly
		''' constructed one.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
			If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
			If m_AgentNameLast Is Nothing Then m_AgentNameLast = String.Empty
			If m_AgentNameFirst Is Nothing Then m_AgentNameFirst = String.Empty
			If m_AgentMailAddressHouseNumber Is Nothing Then m_AgentMailAddressHouseNumber = String.Empty
			If m_AgentMailAddressStreetName Is Nothing Then m_AgentMailAddressStreetName = String.Empty
			If m_AgentMailAddressCity Is Nothing Then m_AgentMailAddressCity = String.Empty
			If m_AgentMailAddressState Is Nothing Then m_AgentMailAddressState = String.Empty
			If m_AgentMailAddressZipCode Is Nothing Then m_AgentMailAddressZipCode = String.Empty
			If m_AgentMailAddressZipCode4 Is Nothing Then m_AgentMailAddressZipCode4 = String.Empty
			If m_AgentTelephoneAreaCode Is Nothing Then m_AgentTelephoneAreaCode = String.Empty
			If m_AgentTelephoneNumber Is Nothing Then m_AgentTelephoneNumber = String.Empty
			If m_AgentTelephoneExtension Is Nothing Then m_AgentTelephoneExtension = String.Empty
			If m_PayableTo Is Nothing Then m_PayableTo = String.Empty
			If m_RemittanceMailAddressHouseNumber Is Nothing Then m_RemittanceMailAddressHouseNumber = String.Empty
			If m_RemittanceMailAddressStreetName Is Nothing Then m_RemittanceMailAddressStreetName = String.Empty
			If m_RemittanceMailAddressAptNumber Is Nothing Then m_RemittanceMailAddressAptNumber = String.Empty
			If m_RemittanceMailAddressCity Is Nothing Then m_RemittanceMailAddressCity = String.Empty
			If m_RemittanceMailAddressState Is Nothing Then m_RemittanceMailAddressState = String.Empty
			If m_RemittanceMailAddressZipCode Is Nothing Then m_RemittanceMailAddressZipCode = String.Empty
			If m_RemittanceMailAddressZipCode4 Is Nothing Then m_RemittanceMailAddressZipCode4 = String.Empty
			If m_RemittanceTelephoneAreaCode Is Nothing Then m_RemittanceTelephoneAreaCode = String.Empty
			If m_RemittanceTelephoneNumber Is Nothing Then m_RemittanceTelephoneNumber = String.Empty
			If m_RemittanceTelephoneExtension Is Nothing Then m_RemittanceTelephoneExtension = String.Empty
			If m_PremiumInstallmentAmount Is Nothing Then m_PremiumInstallmentAmount = String.Empty
			If m_PremiumIncreasedAmount Is Nothing Then m_PremiumIncreasedAmount = String.Empty
			If m_NotificationPolicyType Is Nothing Then m_NotificationPolicyType = String.Empty
			If m_UserData Is Nothing Then m_UserData = String.Empty
			' A date that arrived in its nothing state is set to empty, matching what
			' OnSerializedMethod leaves behind after serialization.
			If m_ChangeEffectiveDate.IsNothing Then m_ChangeEffectiveDate.SetToEmpty()
		End Sub

#End Region

	End Class

#End Region

End Namespace
