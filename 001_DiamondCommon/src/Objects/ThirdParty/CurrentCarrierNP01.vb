' Holds one fixed-width record whose code is NP01, with text fields for a current carrier, its
' policy and the policyholder's mailing address and phone, plus five policy dates. Setters send
' new values through the inherited SetFieldValue. ToString reads every field through SafeValue,
' then trims, truncates and pads each one into a fixed column in a fixed order, and ends the line
' with blank filler and CRLF. Before serialization, the hooks turn blank strings and empty dates
' into Nothing, so EmitDefaultValue:=False leaves them out of the output. After serializing and
' after deserializing, they put the empty values back, so the rest of the code sees String.Empty
' and empty dates instead of Nothing.
Imports System.Text
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Serialization works on the private fields marked DataMember, not on the public properties,
    ''' so a DataContract serializer reads and writes the fields directly and never passes through
    ''' the setters or SetFieldValue.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://schemas.example/common/objects/1.0")>
    Public Class CurrentCarrierNP01
        Inherits InsObject

        ''' <summary>
        ''' String fields get String.Empty, and the record code gets NP01, from field initializers
        ''' rather than from this constructor. Deserialization does not run those initializers,
        ''' which is why OnDeserializedMethod puts the empty strings back itself.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Builds one output line by appending every field at a fixed offset. The offsets come only
        ''' from the order of the Append calls, so inserting, removing or reordering a call shifts
        ''' every column after it. If each date formats to eight characters, the data part is 999
        ''' characters, followed by CRLF, for 1001 in total.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim buffer As New StringBuilder

            ' Columns 1 to 4. RecordCode is appended as stored, with no truncation or padding, so
            ' its width depends on the field keeping its four-character initial value.
            buffer.Append(Me.RecordCode)
            ' Columns 5 to 9. Left keeps the first five characters after trimming, and PadLeft
            ' fills the front with zeros. For example, " 123 " becomes "00123", "1234567" becomes
            ' "12345", and an empty value becomes "00000".
            buffer.Append(Left(Me.ContributingCompanyAMBestNumber.SafeValue.Trim, 5).PadLeft(5, "0"c))
            ' Columns 10 to 29. Text fields are cut to width and filled with trailing spaces, so
            ' "AB12" becomes "AB12" followed by 16 spaces. Anything past 20 characters is dropped
            ' without notice.
            buffer.Append(Left(Me.PolicyNumber.SafeValue.Trim, 20).PadRight(20, " "c))
            buffer.Append(Left(Me.InsuranceType.SafeValue.Trim, 2).PadRight(2, " "c))
            ' Columns 32 to 39, after InsuranceType in 30 to 31. The date is formatted as
            ' yyyyMMdd. Replace then turns exactly the text 18000101 into 00000000, so that one
            ' value is written as zeros and every other date is written as its digits.
            buffer.Append(Replace(Me.ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            ' Columns 40 to 59 hold the company name, and RiskType in column 60 is a single
            ' character. Only the first non-blank character of RiskType survives Left(…, 1).
            buffer.Append(Left(Me.ContributingCompanyName.SafeValue.Trim, 20).PadRight(20, " "c))
            buffer.Append(Left(Me.RiskType.SafeValue.Trim, 1).PadRight(1, " "c))
            buffer.Append(Left(Me.PolicyType.SafeValue.Trim, 2).PadRight(2, " "c))
            ' Columns 63 to 67, after PolicyType in 61 to 62. NAICCode is zero-padded on the left
            ' like the numeric fields, even though its field note marks it AN, so "12A" becomes
            ' "0012A".
            buffer.Append(Left(Me.NAICCode.SafeValue.Trim, 5).PadLeft(5, "0"c))
            ' Columns 68 to 99 hold four eight-character dates in the order inception, period end,
            ' period begin, cancellation. The end date comes before the begin date, and swapping
            ' these lines would exchange those two columns in the output. Each date gets the same
            ' 18000101-to-zeros replacement.
            buffer.Append(Replace(Me.PolicyInceptionDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            buffer.Append(Replace(Me.PolicyPeriodEndDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            buffer.Append(Replace(Me.PolicyPeriodBeginDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            buffer.Append(Replace(Me.PolicyCancellationDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            ' Columns 100 to 106. The premium is text, so Left keeps its leading characters.
            ' "1250" becomes "0001250", while "12345678" becomes "1234567", losing the last digit
            ' rather than the first.
            buffer.Append(Left(Me.PolicyPremium.SafeValue.Trim, 7).PadLeft(7, "0"c))
            ' Column 107 holds PremiumPaymentPlan, and columns 108 to 110 hold
            ' PremiumMethodOfPayment, both space-padded on the right.
            buffer.Append(Left(Me.PremiumPaymentPlan.SafeValue.Trim, 1).PadRight(1, " "c))
            buffer.Append(Left(Me.PremiumMethodOfPayment.SafeValue.Trim, 3).PadRight(3, " "c))
            ' Column 111 is a single blank that no field fills.
            buffer.Append(Space(1))
            ' Columns 112 to 167 hold the house number (9), street (20), apartment (5), city (20)
            ' and state (2), all space-padded on the right.
            buffer.Append(Left(Me.PolicyholderMailAddressHouseNumber.SafeValue.Trim, 9).PadRight(9, " "c))
            buffer.Append(Left(Me.PolicyholderMailAddressStreetName.SafeValue.Trim, 20).PadRight(20, " "c))
            buffer.Append(Left(Me.PolicyholderMailAddressAptNumber.SafeValue.Trim, 5).PadRight(5, " "c))
            buffer.Append(Left(Me.PolicyholderMailAddressCity.SafeValue.Trim, 20).PadRight(20, " "c))
            buffer.Append(Left(Me.PolicyholderMailAddressState.SafeValue.Trim, 2).PadRight(2, " "c))
            ' Columns 168 to 176 hold the ZIP (5) and ZIP+4 (4), both zero-padded on the left.
            ' Missing values therefore come out as 00000 and 0000, not as blanks.
            buffer.Append(Left(Me.PolicyholderMailAddressZIPCode.SafeValue.Trim, 5).PadLeft(5, "0"c))
            buffer.Append(Left(Me.PolicyholderMailAddressZIPCode4.SafeValue.Trim, 4).PadLeft(4, "0"c))
            ' Columns 177 to 190 hold the area code (3), number (7) and extension (4), all
            ' zero-padded on the left. Nothing strips punctuation, so a number stored as
            ' "555-1234" is cut to "555-123".
            buffer.Append(Left(Me.PolicyholderTelephoneAreaCode.SafeValue.Trim, 3).PadLeft(3, "0"c))
            buffer.Append(Left(Me.PolicyholderTelephoneNumber.SafeValue.Trim, 7).PadLeft(7, "0"c))
            buffer.Append(Left(Me.PolicyholderTelephoneExtension.SafeValue.Trim, 4).PadLeft(4, "0"c))
            ' Columns 191 to 200 and 201 to 203 are blank runs that no field fills.
            buffer.Append(Space(10))
            buffer.Append(Space(3))
            ' Columns 204 to 213 hold AgentIdentifier, and columns 214 to 215 hold PolicyState,
            ' both space-padded.
            buffer.Append(Left(Me.AgentIdentifier.SafeValue.Trim, 10).PadRight(10, " "c))
            buffer.Append(Left(Me.PolicyState.SafeValue.Trim, 2).PadRight(2, " "c))
            ' Columns 216 to 999 are trailing blanks, and vbCrLf ends the record. Several records
            ' built this way can be concatenated without any extra separator.
            buffer.Append(Space(784).ToString + vbCrLf)

            Return buffer.ToString
        End Function

#Region "Field Names"

        ''' <summary>
        ''' Initialized to NP01 and never changed by any code in this class. None of the
        ''' serialization hooks clear or reset it, so it is always written out and stays in place
        ''' after serialization.
        ''' </summary>
        <DataMember(Name:="RecordCode", EmitDefaultValue:=False)>
        Private m_RecordCode As String = "NP01" 'A4

        ''' <summary>
        ''' Has no setter, so the record code cannot be changed through the public API. It always
        ''' opens the ToString output.
        ''' </summary>
        Public ReadOnly Property RecordCode As String
            Get
                Return m_RecordCode
            End Get
        End Property

#End Region

#Region " Object Properties "

        <DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)>
        Private m_ContributingCompanyAMBestNumber As String = String.Empty 'N5

        ''' <summary>
        ''' Every writable property follows the same pattern: the getter returns the private field,
        ''' and the setter passes the field, the new value, the property's own name and True to
        ''' SetFieldValue instead of assigning directly. New properties should keep the same pattern
        ''' and pass their exact name.
        ''' </summary>
        Public Property ContributingCompanyAMBestNumber As String
            Get
                Return m_ContributingCompanyAMBestNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ContributingCompanyAMBestNumber, value, "ContributingCompanyAMBestNumber", True)
            End Set
        End Property

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String = String.Empty 'A20

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        <DataMember(Name:="InsuranceType", EmitDefaultValue:=False)>
        Private m_InsuranceType As String = String.Empty 'A2

        Public Property InsuranceType As String
            Get
                Return m_InsuranceType
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_InsuranceType, value, "InsuranceType", True)
            End Set
        End Property

        ''' <summary>
        ''' The five date fields are InsDateTime values rather than strings. They are formatted in
        ''' ToString and handled in the hooks through IsEmpty/SetToNothing and IsNothing/SetToEmpty,
        ''' not through String checks.
        ''' </summary>
        <DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)>
        Private m_ChangeEffectiveDate As InsDateTime 'A8

        Public Property ChangeEffectiveDate As InsDateTime
            Get
                Return m_ChangeEffectiveDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_ChangeEffectiveDate, value, "ChangeEffectiveDate", True)
            End Set
        End Property

        <DataMember(Name:="ContributingCompanyName", EmitDefaultValue:=False)>
        Private m_ContributingCompanyName As String = String.Empty 'A20

        Public Property ContributingCompanyName As String
            Get
                Return m_ContributingCompanyName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ContributingCompanyName, value, "ContributingCompanyName", True)
            End Set
        End Property

        <DataMember(Name:="RiskType", EmitDefaultValue:=False)>
        Private m_RiskType As String = String.Empty 'A1

        Public Property RiskType As String
            Get
                Return m_RiskType
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_RiskType, value, "RiskType", True)
            End Set
        End Property

        <DataMember(Name:="PolicyType", EmitDefaultValue:=False)>
        Private m_PolicyType As String = String.Empty 'A2

        Public Property PolicyType As String
            Get
                Return m_PolicyType
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyType, value, "PolicyType", True)
            End Set
        End Property

        <DataMember(Name:="NAICCode", EmitDefaultValue:=False)>
        Private m_NAICCode As String = String.Empty 'AN5

        Public Property NAICCode As String
            Get
                Return m_NAICCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_NAICCode, value, "NAICCode", True)
            End Set
        End Property

        <DataMember(Name:="PolicyInceptionDate", EmitDefaultValue:=False)>
        Private m_PolicyInceptionDate As InsDateTime 'A8

        Public Property PolicyInceptionDate As InsDateTime
            Get
                Return m_PolicyInceptionDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_PolicyInceptionDate, value, "PolicyInceptionDate", True)
            End Set
        End Property

        <DataMember(Name:="PolicyPeriodEndDate", EmitDefaultValue:=False)>
        Private m_PolicyPeriodEndDate As InsDateTime 'A8

        Public Property PolicyPeriodEndDate As InsDateTime
            Get
                Return m_PolicyPeriodEndDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_PolicyPeriodEndDate, value, "PolicyPeriodEndDate", True)
            End Set
        End Property

        <DataMember(Name:="PolicyPeriodBeginDate", EmitDefaultValue:=False)>
        Private m_PolicyPeriodBeginDate As InsDateTime 'A8

        Public Property PolicyPeriodBeginDate As InsDateTime
            Get
                Return m_PolicyPeriodBeginDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_PolicyPeriodBeginDate, value, "PolicyPeriodBeginDate", True)
            End Set
        End Property

        <DataMember(Name:="PolicyCancellationDate", EmitDefaultValue:=False)>
        Private m_PolicyCancellationDate As InsDateTime 'A8

        Public Property PolicyCancellationDate As InsDateTime
            Get
                Return m_PolicyCancellationDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_PolicyCancellationDate, value, "PolicyCancellationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a string rather than a number, so no rounding or decimal handling happens
        ''' here. Whatever characters are stored are written as-is into the seven-character,
        ''' zero-padded column.
        ''' </summary>
        <DataMember(Name:="PolicyPremium", EmitDefaultValue:=False)>
        Private m_PolicyPremium As String = String.Empty 'N7

        Public Property PolicyPremium As String
            Get
                Return m_PolicyPremium
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyPremium, value, "PolicyPremium", True)
            End Set
        End Property

        <DataMember(Name:="PremiumPaymentPlan", EmitDefaultValue:=False)>
        Private m_PremiumPaymentPlan As String = String.Empty 'AN1

        Public Property PremiumPaymentPlan As String
            Get
                Return m_PremiumPaymentPlan
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PremiumPaymentPlan, value, "PremiumPaymentPlan", True)
            End Set
        End Property

        <DataMember(Name:="PremiumMethodOfPayment", EmitDefaultValue:=False)>
        Private m_PremiumMethodOfPayment As String = String.Empty 'A3

        Public Property PremiumMethodOfPayment As String
            Get
                Return m_PremiumMethodOfPayment
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PremiumMethodOfPayment, value, "PremiumMethodOfPayment", True)
            End Set
        End Property

        <DataMember(Name:="PolicyholderMailAddressHouseNumber", EmitDefaultValue:=False)>
        Private m_PolicyholderMailAddressHouseNumber As String = String.Empty 'A9

        Public Property PolicyholderMailAddressHouseNumber As String
            Get
                Return m_PolicyholderMailAddressHouseNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderMailAddressHouseNumber, value, "PolicyholderMailAddressHouseNumber", True)
            End Set
        End Property

        <DataMember(Name:="PolicyholderMailAddressStreetName", EmitDefaultValue:=False)>
        Private m_PolicyholderMailAddressStreetName As String = String.Empty 'A20

        Public Property PolicyholderMailAddressStreetName As String
            Get
                Return m_PolicyholderMailAddressStreetName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderMailAddressStreetName, value, "PolicyholderMailAddressStreetName", True)
            End Set
        End Property

        <DataMember(Name:="PolicyholderMailAddressAptNumber", EmitDefaultValue:=False)>
        Private m_PolicyholderMailAddressAptNumber As String = String.Empty 'A5

        Public Property PolicyholderMailAddressAptNumber As String
            Get
                Return m_PolicyholderMailAddressAptNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderMailAddressAptNumber, value, "PolicyholderMailAddressAptNumber", True)
            End Set
        End Property

        <DataMember(Name:="PolicyholderMailAddressCity", EmitDefaultValue:=False)>
        Private m_PolicyholderMailAddressCity As String = String.Empty 'A20

        Public Property PolicyholderMailAddressCity As String
            Get
                Return m_PolicyholderMailAddressCity
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderMailAddressCity, value, "PolicyholderMailAddressCity", True)
            End Set
        End Property

        <DataMember(Name:="PolicyholderMailAddressState", EmitDefaultValue:=False)>
        Private m_PolicyholderMailAddressState As String = String.Empty 'A2

        Public Property PolicyholderMailAddressState As String
            Get
                Return m_PolicyholderMailAddressState
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderMailAddressState, value, "PolicyholderMailAddressState", True)
            End Set
        End Property

        ''' <summary>
        ''' Kept as a string so that leading zeros survive. ToString also zero-pads it, so "501" is
        ''' written as "00501".
        ''' </summary>
        <DataMember(Name:="PolicyholderMailAddressZIPCode", EmitDefaultValue:=False)>
        Private m_PolicyholderMailAddressZIPCode As String = String.Empty 'N5

        Public Property PolicyholderMailAddressZIPCode As String
            Get
                Return m_PolicyholderMailAddressZIPCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderMailAddressZIPCode, value, "PolicyholderMailAddressZIPCode", True)
            End Set
        End Property

        <DataMember(Name:="PolicyholderMailAddressZIPCode4", EmitDefaultValue:=False)>
        Private m_PolicyholderMailAddressZIPCode4 As String = String.Empty 'N4

        Public Property PolicyholderMailAddressZIPCode4 As String
            Get
                Return m_PolicyholderMailAddressZIPCode4
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderMailAddressZIPCode4, value, "PolicyholderMailAddressZIPCode4", True)
            End Set
        End Property

        <DataMember(Name:="PolicyholderTelephoneAreaCode", EmitDefaultValue:=False)>
        Private m_PolicyholderTelephoneAreaCode As String = String.Empty 'N3

        Public Property PolicyholderTelephoneAreaCode As String
            Get
                Return m_PolicyholderTelephoneAreaCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderTelephoneAreaCode, value, "PolicyholderTelephoneAreaCode", True)
            End Set
        End Property

        ''' <summary>
        ''' Seven characters wide in the output, with the area code and extension held in separate
        ''' fields.
        ''' </summary>
        <DataMember(Name:="PolicyholderTelephoneNumber", EmitDefaultValue:=False)>
        Private m_PolicyholderTelephoneNumber As String = String.Empty 'N7

        Public Property PolicyholderTelephoneNumber As String
            Get
                Return m_PolicyholderTelephoneNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderTelephoneNumber, value, "PolicyholderTelephoneNumber", True)
            End Set
        End Property

        <DataMember(Name:="PolicyholderTelephoneExtension", EmitDefaultValue:=False)>
        Private m_PolicyholderTelephoneExtension As String = String.Empty 'N4

        Public Property PolicyholderTelephoneExtension As String
            Get
                Return m_PolicyholderTelephoneExtension
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyholderTelephoneExtension, value, "PolicyholderTelephoneExtension", True)
            End Set
        End Property

        <DataMember(Name:="AgentIdentifier", EmitDefaultValue:=False)>
        Private m_AgentIdentifier As String = String.Empty 'A10

        Public Property AgentIdentifier As String
            Get
                Return m_AgentIdentifier
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_AgentIdentifier, value, "AgentIdentifier", True)
            End Set
        End Property

        ''' <summary>
        ''' The last data field in the record. Everything after it in ToString is filler.
        ''' </summary>
        <DataMember(Name:="PolicyState", EmitDefaultValue:=False)>
        Private m_PolicyState As String = String.Empty 'A2

        Public Property PolicyState As String
            Get
                Return m_PolicyState
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PolicyState, value, "PolicyState", True)
            End Set
        End Property

#End Region

#Region " Serialization Functions "

        ''' <summary>
        ''' Runs before an instance is written. Blank fields are set to Nothing so that
        ''' EmitDefaultValue:=False omits them from the payload instead of writing empty elements.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace also catches values made only of spaces. A field holding "   " is
            ' therefore set to Nothing here and comes back as String.Empty in OnSerializedMethod,
            ' so serializing replaces whitespace-only values with empty ones in the live object.
            If String.IsNullOrWhiteSpace(m_ContributingCompanyAMBestNumber) Then m_ContributingCompanyAMBestNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_InsuranceType) Then m_InsuranceType = Nothing
            If String.IsNullOrWhiteSpace(m_ContributingCompanyName) Then m_ContributingCompanyName = Nothing
            If String.IsNullOrWhiteSpace(m_RiskType) Then m_RiskType = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyType) Then m_PolicyType = Nothing
            If String.IsNullOrWhiteSpace(m_NAICCode) Then m_NAICCode = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyPremium) Then m_PolicyPremium = Nothing
            If String.IsNullOrWhiteSpace(m_PremiumPaymentPlan) Then m_PremiumPaymentPlan = Nothing
            If String.IsNullOrWhiteSpace(m_PremiumMethodOfPayment) Then m_PremiumMethodOfPayment = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderMailAddressHouseNumber) Then m_PolicyholderMailAddressHouseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderMailAddressAptNumber) Then m_PolicyholderMailAddressAptNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderMailAddressCity) Then m_PolicyholderMailAddressCity = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderMailAddressState) Then m_PolicyholderMailAddressState = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderMailAddressZIPCode) Then m_PolicyholderMailAddressZIPCode = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderMailAddressZIPCode4) Then m_PolicyholderMailAddressZIPCode4 = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderTelephoneAreaCode) Then m_PolicyholderTelephoneAreaCode = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderTelephoneNumber) Then m_PolicyholderTelephoneNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderTelephoneExtension) Then m_PolicyholderTelephoneExtension = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyState) Then m_PolicyState = Nothing
            ' Dates are handled through their own IsEmpty and SetToNothing members rather than by
            ' assigning Nothing to the field.
            If m_ChangeEffectiveDate.IsEmpty Then m_ChangeEffectiveDate.SetToNothing()
            If m_PolicyInceptionDate.IsEmpty Then m_PolicyInceptionDate.SetToNothing()
            If m_PolicyPeriodEndDate.IsEmpty Then m_PolicyPeriodEndDate.SetToNothing()
            If m_PolicyPeriodBeginDate.IsEmpty Then m_PolicyPeriodBeginDate.SetToNothing()
            If m_PolicyCancellationDate.IsEmpty Then m_PolicyCancellationDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and reverses OnSerializingMethod, so the object keeps the
        ''' String.Empty and empty-date values the rest of the code expects. Without it, fields
        ''' blanked for serialization would stay Nothing after the object was saved.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
            If m_ContributingCompanyName Is Nothing Then m_ContributingCompanyName = String.Empty
            If m_RiskType Is Nothing Then m_RiskType = String.Empty
            If m_PolicyType Is Nothing Then m_PolicyType = String.Empty
            If m_NAICCode Is Nothing Then m_NAICCode = String.Empty
            If m_PolicyPremium Is Nothing Then m_PolicyPremium = String.Empty
            If m_PremiumPaymentPlan Is Nothing Then m_PremiumPaymentPlan = String.Empty
            If m_PremiumMethodOfPayment Is Nothing Then m_PremiumMethodOfPayment = String.Empty
            If m_PolicyholderMailAddressHouseNumber Is Nothing Then m_PolicyholderMailAddressHouseNumber = String.Empty
            If m_PolicyholderMailAddressAptNumber Is Nothing Then m_PolicyholderMailAddressAptNumber = String.Empty
            If m_PolicyholderMailAddressCity Is Nothing Then m_PolicyholderMailAddressCity = String.Empty
            If m_PolicyholderMailAddressState Is Nothing Then m_PolicyholderMailAddressState = String.Empty
            If m_PolicyholderMailAddressZIPCode Is Nothing Then m_PolicyholderMailAddressZIPCode = String.Empty
            If m_PolicyholderMailAddressZIPCode4 Is Nothing Then m_PolicyholderMailAddressZIPCode4 = String.Empty
            If m_PolicyholderTelephoneAreaCode Is Nothing Then m_PolicyholderTelephoneAreaCode = String.Empty
            If m_PolicyholderTelephoneNumber Is Nothing Then m_PolicyholderTelephoneNumber = String.Empty
            If m_PolicyholderTelephoneExtension Is Nothing Then m_PolicyholderTelephoneExtension = String.Empty
            If m_PolicyState Is Nothing Then m_PolicyState = String.Empty
            ' Reverses the date conversions from OnSerializingMethod by turning each Nothing-state
            ' date back into an empty one.
            If m_ChangeEffectiveDate.IsNothing Then m_ChangeEffectiveDate.SetToEmpty()
            If m_PolicyInceptionDate.IsNothing Then m_PolicyInceptionDate.SetToEmpty()
            If m_PolicyPeriodEndDate.IsNothing Then m_PolicyPeriodEndDate.SetToEmpty()
            If m_PolicyPeriodBeginDate.IsNothing Then m_PolicyPeriodBeginDate.SetToEmpty()
            If m_PolicyCancellationDate.IsNothing Then m_PolicyCancellationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after an instance is read back. Fields that were omitted because they were blank
        ''' arrive as Nothing, since initializers do not run on deserialization, and this hook turns
        ''' them back into String.Empty and empty dates.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Repeats the same string list as OnSerializedMethod. A field added to one hook needs
            ' the same line in all three so that it round-trips the same way.
            If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
            If m_ContributingCompanyName Is Nothing Then m_ContributingCompanyName = String.Empty
            If m_RiskType Is Nothing Then m_RiskType = String.Empty
            If m_PolicyType Is Nothing Then m_PolicyType = String.Empty
            If m_NAICCode Is Nothing Then m_NAICCode = String.Empty
            If m_PolicyPremium Is Nothing Then m_PolicyPremium = String.Empty
            If m_PremiumPaymentPlan Is Nothing Then m_PremiumPaymentPlan = String.Empty
            If m_PremiumMethodOfPayment Is Nothing Then m_PremiumMethodOfPayment = String.Empty
            If m_PolicyholderMailAddressHouseNumber Is Nothing Then m_PolicyholderMailAddressHouseNumber = String.Empty
            If m_PolicyholderMailAddressAptNumber Is Nothing Then m_PolicyholderMailAddressAptNumber = String.Empty
            If m_PolicyholderMailAddressCity Is Nothing Then m_PolicyholderMailAddressCity = String.Empty
            If m_PolicyholderMailAddressState Is Nothing Then m_PolicyholderMailAddressState = String.Empty
            If m_PolicyholderMailAddressZIPCode Is Nothing Then m_PolicyholderMailAddressZIPCode = String.Empty
            If m_PolicyholderMailAddressZIPCode4 Is Nothing Then m_PolicyholderMailAddressZIPCode4 = String.Empty
            If m_PolicyholderTelephoneAreaCode Is Nothing Then m_PolicyholderTelephoneAreaCode = String.Empty
            If m_PolicyholderTelephoneNumber Is Nothing Then m_PolicyholderTelephoneNumber = String.Empty
            If m_PolicyholderTelephoneExtension Is Nothing Then m_PolicyholderTelephoneExtension = String.Empty
            If m_PolicyState Is Nothing Then m_PolicyState = String.Empty
            ' Dates omitted from the payload are brought back to their empty state here, as after
            ' serializing.
            If m_ChangeEffectiveDate.IsNothing Then m_ChangeEffectiveDate.SetToEmpty()
            If m_PolicyInceptionDate.IsNothing Then m_PolicyInceptionDate.SetToEmpty()
            If m_PolicyPeriodEndDate.IsNothing Then m_PolicyPeriodEndDate.SetToEmpty()
            If m_PolicyPeriodBeginDate.IsNothing Then m_PolicyPeriodBeginDate.SetToEmpty()
            If m_PolicyCancellationDate.IsNothing Then m_PolicyCancellationDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
