Namespace Objects.ThirdParty
''' <summary>
''' One SJ01 current-carrier record. ToString writes the fields as one fixed-width line. The
''' serialization hooks drop blank values from the serialized data and put String.Empty back
''' afterwards.
''' </summary>
<Serializable()>
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class CurrentCarrierSJ01
    Inherits InsObject
#Region "Class Members"
    ''' <summary>
    ''' Because this field is non-empty from construction, EmitDefaultValue=False does not drop it
    ''' from the serialized data.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="RecordCode", EmitDefaultValue:=False)> Private m_RecordCode As String = "SJ01"
    <System.Runtime.Serialization.DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)> Private m_ContributingCompanyAMBestNumber As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="InsuranceType", EmitDefaultValue:=False)> Private m_InsuranceType As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)> Private m_ChangeEffectiveDate As InsDateTime
    <System.Runtime.Serialization.DataMember(Name:="RelationshipToPolicyholder", EmitDefaultValue:=False)> Private m_RelationshipToPolicyholder As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="NameLast", EmitDefaultValue:=False)> Private m_NameLast As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="NameFirst", EmitDefaultValue:=False)> Private m_NameFirst As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="NameMiddle", EmitDefaultValue:=False)> Private m_NameMiddle As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="NameSuffix", EmitDefaultValue:=False)> Private m_NameSuffix As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="DOB", EmitDefaultValue:=False)> Private m_DOB As InsDateTime
    <System.Runtime.Serialization.DataMember(Name:="SSN", EmitDefaultValue:=False)> Private m_SSN As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="Gender", EmitDefaultValue:=False)> Private m_Gender As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="DLNumber", EmitDefaultValue:=False)> Private m_DLNumber As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="DLState", EmitDefaultValue:=False)> Private m_DLState As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="SpecialProjectsIdentifier", EmitDefaultValue:=False)> Private m_SpecialProjectsIdentifier As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="SequenceNumber", EmitDefaultValue:=False)> Private m_SequenceNumber As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="ClientIdentifier", EmitDefaultValue:=False)> Private m_ClientIdentifier As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="EmailAddress", EmitDefaultValue:=False)> Private m_EmailAddress As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="IndividualOrBusinessType", EmitDefaultValue:=False)> Private m_IndividualOrBusinessType As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustName", EmitDefaultValue:=False)> Private m_BusinessOrTrustName As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="FEIN", EmitDefaultValue:=False)> Private m_FEIN As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNameAddressType", EmitDefaultValue:=False)> Private m_BusinessOrTrustNameAddressType As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNameMailingAddressStreetNumber", EmitDefaultValue:=False)> Private m_BusinessOrTrustNameMailingAddressStreetNumber As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNameMailingAddressStreetName", EmitDefaultValue:=False)> Private m_BusinessOrTrustNameMailingAddressStreetName As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNameMailingAddressSuiteNumber", EmitDefaultValue:=False)> Private m_BusinessOrTrustNameMailingAddressSuiteNumber As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNameMailingAddressCity", EmitDefaultValue:=False)> Private m_BusinessOrTrustNameMailingAddressCity As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNameMailingAddressState", EmitDefaultValue:=False)> Private m_BusinessOrTrustNameMailingAddressState As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNameMailingAddressZIPCode", EmitDefaultValue:=False)> Private m_BusinessOrTrustNameMailingAddressZIPCode As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNameMailingAddressZIPCodeplus4", EmitDefaultValue:=False)> Private m_BusinessOrTrustNameMailingAddressZIPCodeplus4 As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNamePhoneAreaCode", EmitDefaultValue:=False)> Private m_BusinessOrTrustNamePhoneAreaCode As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNamePhoneNumber", EmitDefaultValue:=False)> Private m_BusinessOrTrustNamePhoneNumber As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="BusinessOrTrustNamePhoneNumberExtension", EmitDefaultValue:=False)> Private m_BusinessOrTrustNamePhoneNumberExtension As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="MaritalStatus", EmitDefaultValue:=False)> Private m_MaritalStatus As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="UnitNum", EmitDefaultValue:=False)> Protected m_UnitNum As Integer
    <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
#End Region

#Region "Properties"
    ''' <summary>
    ''' ToString builds the record by appending fixed-width pieces in column order, reading the
    ''' properties rather than the fields. Each string piece is trimmed, cut with Left and then
    ''' padded, so it adds exactly its width. Nothing checks the total length, so resizing or
    ''' reordering one Append shifts every later column without any error.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim fileLine As New Text.StringBuilder
        ' Columns 1 through 4. This is the only piece appended without Left or padding, so its
        ' width depends on the field keeping exactly four characters.
        fileLine.Append(Me.RecordCode)
        ' Trim runs before Left, so leading or trailing spaces never use up width. Left keeps the
        ' leftmost characters: "123456" becomes "12345". Numeric-style fields are zero-filled on
        ' the left: "123" becomes "00123", and an empty value becomes "00000".
        fileLine.Append(Left(ContributingCompanyAMBestNumber.SafeValue().Trim(), 5).PadLeft(5, "0"c))
        ' Text fields are cut to width and space-filled on the right. "AB12" becomes "AB12"
        ' followed by 16 spaces, which occupies columns 10 through 29.
        fileLine.Append(Left(PolicyNumber.SafeValue().Trim(), 20).PadRight(20, " "c))
        ' Columns 30 through 31. A one-character code such as "A" is written as "A" followed by
        ' one space.
        fileLine.Append(Left(InsuranceType.SafeValue().Trim(), 2).PadRight(2, " "c))
        ' A date that renders as 18000101 is written as eight zeros. Any other date is written as
        ' yyyyMMdd, e.g. 20240315 for 15 March 2024. The column count assumes ToString always
        ' yields exactly 8 characters.
        fileLine.Append(Replace(ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))
        ' Columns 40 through 41. It is cut and space-filled in the same way as InsuranceType, so
        ' "SPOUSE" is written as "SP".
        fileLine.Append(Left(RelationshipToPolicyholder.SafeValue().Trim(), 2).PadRight(2, " "c))
        ' Last name fills columns 42 through 69. Names longer than 28 characters after trimming
        ' are cut on the right.
        fileLine.Append(Left(NameLast.SafeValue().Trim(), 28).PadRight(28, " "c))
        ' First name fills columns 70 through 89. A 25-character first name loses its last five
        ' characters.
        fileLine.Append(Left(NameFirst.SafeValue().Trim(), 20).PadRight(20, " "c))
        ' Middle name fills columns 90 through 104 and is cut at 15 characters after trimming.
        fileLine.Append(Left(NameMiddle.SafeValue().Trim(), 15).PadRight(15, " "c))
        ' Suffix fills columns 105 through 107. "III" fits exactly, and a longer suffix keeps only
        ' its first three characters.
        fileLine.Append(Left(NameSuffix.SafeValue().Trim(), 3).PadRight(3, " "c))
        ' Date of birth uses the same 18000101-to-zeros rule as the change effective date. It
        ' fills columns 108 through 115.
        fileLine.Append(Replace(DOB.ToString("yyyyMMdd"), "18000101", "00000000"))
        ' Every character counts toward the nine, including separators. "123-45-6789" is cut to
        ' "123-45-67", and an empty value becomes "000000000".
        fileLine.Append(Left(SSN.SafeValue().Trim(), 9).PadLeft(9, "0"c))
        ' Gender is column 125. A value such as "Male" is written as "M", because Left keeps only
        ' the leftmost character.
        fileLine.Append(Left(Gender.SafeValue().Trim(), 1).PadRight(1, " "c))
        ' Driver's licence number fills columns 126 through 150 and is space-padded on the right,
        ' so short numbers stay left-aligned.
        fileLine.Append(Left(DLNumber.SafeValue().Trim(), 25).PadRight(25, " "c))
        ' Licence state fills columns 151 through 152.
        fileLine.Append(Left(DLState.SafeValue().Trim(), 2).PadRight(2, " "c))
        ' Columns 153 through 162 are always blank. No field of this class feeds them.
        fileLine.Append(Space(10))
        ' Column 163 is always blank.
        fileLine.Append(Space(1))
        ' Columns 164 through 166. The value is space-filled on the right, so "A" becomes "A"
        ' followed by two spaces.
        fileLine.Append(Left(SpecialProjectsIdentifier.SafeValue().Trim(), 3).PadRight(3, " "c))
        ' Columns 167 through 169. This value is space-filled on the right, not zero-filled like
        ' the AM Best number, so "7" is written as "7" followed by two spaces rather than "007".
        fileLine.Append(Left(SequenceNumber.SafeValue().Trim(), 3).PadRight(3, " "c))
        ' Columns 170 through 177. Values longer than eight characters after trimming keep their
        ' first eight.
        fileLine.Append(Left(ClientIdentifier.SafeValue().Trim(), 8).PadRight(8, " "c))
        ' Email fills columns 178 through 237. Addresses longer than 60 characters lose their
        ' tail.
        fileLine.Append(Left(EmailAddress.SafeValue().Trim(), 60).PadRight(60, " "c))
        ' A single-character flag in column 238. Only the first character of a longer value is
        ' written.
        fileLine.Append(Left(IndividualOrBusinessType.SafeValue().Trim(), 1).PadRight(1, " "c))
        ' Business or trust name fills columns 239 through 298 and is cut at 60 characters.
        fileLine.Append(Left(BusinessOrTrustName.SafeValue().Trim(), 60).PadRight(60, " "c))
        ' The same nine-character, zero-filled rule applies as for SSN. "12-3456789" is cut to
        ' "12-345678", and an empty value becomes "000000000".
        fileLine.Append(Left(FEIN.SafeValue().Trim(), 9).PadLeft(9, "0"c))
        ' Columns 308 through 309. The address pieces that follow run in order through column 365.
        fileLine.Append(Left(BusinessOrTrustNameAddressType.SafeValue().Trim(), 2).PadRight(2, " "c))
        ' Street number fills columns 310 through 318. It is space-padded on the right, not
        ' zero-filled, so "12" stays left-aligned as "12" followed by seven spaces.
        fileLine.Append(Left(BusinessOrTrustNameMailingAddressStreetNumber.SafeValue().Trim(), 9).PadRight(9, " "c))
        ' Street name fills columns 319 through 338 and is cut at 20 characters.
        fileLine.Append(Left(BusinessOrTrustNameMailingAddressStreetName.SafeValue().Trim(), 20).PadRight(20, " "c))
        ' Suite number fills columns 339 through 343. It is text-padded, so "4B" becomes "4B"
        ' followed by three spaces.
        fileLine.Append(Left(BusinessOrTrustNameMailingAddressSuiteNumber.SafeValue().Trim(), 5).PadRight(5, " "c))
        ' City fills columns 344 through 363 and is cut at 20 characters.
        fileLine.Append(Left(BusinessOrTrustNameMailingAddressCity.SafeValue().Trim(), 20).PadRight(20, " "c))
        ' State fills columns 364 through 365.
        fileLine.Append(Left(BusinessOrTrustNameMailingAddressState.SafeValue().Trim(), 2).PadRight(2, " "c))
        ' ZIP, ZIP+4, area code, phone number and extension are all zero-filled on the left. An
        ' empty phone block (columns 375 through 388) is written as fourteen zeros.
        fileLine.Append(Left(BusinessOrTrustNameMailingAddressZIPCode.SafeValue().Trim(), 5).PadLeft(5, "0"c))
        ' ZIP fills columns 366 through 370 on the line above. ZIP+4 follows in columns 371
        ' through 374, so "12" becomes "0012".
        fileLine.Append(Left(BusinessOrTrustNameMailingAddressZIPCodeplus4.SafeValue().Trim(), 4).PadLeft(4, "0"c))
        ' Area code fills columns 375 through 377. "5" becomes "005".
        fileLine.Append(Left(BusinessOrTrustNamePhoneAreaCode.SafeValue().Trim(), 3).PadLeft(3, "0"c))
        ' Phone number fills columns 378 through 384. Separators count toward the seven
        ' characters, so "555-1234" is eight characters long and becomes "555-123".
        fileLine.Append(Left(BusinessOrTrustNamePhoneNumber.SafeValue().Trim(), 7).PadLeft(7, "0"c))
        ' Extension fills columns 385 through 388. "12" becomes "0012", and a six-digit extension
        ' keeps its first four digits.
        fileLine.Append(Left(BusinessOrTrustNamePhoneNumberExtension.SafeValue().Trim(), 4).PadLeft(4, "0"c))
        ' An empty marital status becomes "0". The other one-character flags, Gender and
        ' IndividualOrBusinessType, become a space when empty.
        fileLine.Append(Left(MaritalStatus.SafeValue().Trim(), 1).PadLeft(1, "0"c))
        ' The filler covers columns 390 through 999. The line already ends with CRLF, so callers
        ' writing records one after another get one record per line.
        fileLine.Append(Space(610) & vbCrLf)

        ' When every piece has its stated width, the result is 1001 characters: 999 columns plus
        ' the two-character CRLF.
        Return fileLine.ToString()
    End Function

    ''' <summary>
    ''' The value is fixed at "SJ01" and has no setter. It is written without trimming or padding,
    ''' and the 999-column total relies on its four characters. The serialization hooks never touch
    ''' this field.
    ''' </summary>
    Public ReadOnly Property RecordCode() As String
        Get
            ' Returns the field as it is. Nothing in the class assigns m_RecordCode after its
            ' initializer.
            Return m_RecordCode
        End Get
    End Property
    ''' <summary>
    ''' The AM Best number is written zero-filled to five characters in columns 5 through 9. Longer
    ''' values keep only their first five characters.
    ''' </summary>
    Public Property ContributingCompanyAMBestNumber() As String
        Get
            ' Returned untrimmed. Trimming and the five-character cut happen only in ToString, so
            ' a longer or space-padded value stays whole in the object and in the serialized data.
            Return m_ContributingCompanyAMBestNumber
        End Get
        Set(ByVal value As String)
            ' The setter does not assign the field itself. It passes the field, the value, the
            ' property name and True to SetFieldValue from InsObject, and every setter below
            ' follows the same pattern. The name is a string literal, so renaming the property
            ' leaves it unchanged.
            SetFieldValue(m_ContributingCompanyAMBestNumber, value, "ContributingCompanyAMBestNumber", True)
        End Set
    End Property
    Public Property PolicyNumber() As String
        Get
            ' Returned as stored. The 20-character cut applies only when ToString builds the line.
            Return m_PolicyNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
        End Set
    End Property
    Public Property InsuranceType() As String
        Get
            ' Returned as stored. ToString writes only its first two characters after trimming.
            Return m_InsuranceType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_InsuranceType, value, "InsuranceType", True)
        End Set
    End Property
    Public Property ChangeEffectiveDate() As InsDateTime
        Get
            ' Returns the stored InsDateTime. ToString formats it as yyyyMMdd in columns 32
            ' through 39.
            Return m_ChangeEffectiveDate
        End Get
        Set(ByVal value As InsDateTime)
            ' The date goes through SetFieldValue like the string fields. Its empty and Nothing
            ' states are switched only by the serialization hooks.
            SetFieldValue(m_ChangeEffectiveDate, value, "ChangeEffectiveDate", True)
        End Set
    End Property
    Public Property RelationshipToPolicyholder() As String
        Get
            ' Returned as stored. ToString keeps at most two characters of it.
            Return m_RelationshipToPolicyholder
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_RelationshipToPolicyholder, value, "RelationshipToPolicyholder", True)
        End Set
    End Property
    Public Property NameLast() As String
        Get
            ' Returns the full stored name, even past 28 characters. Only the line written by
            ' ToString is cut.
            Return m_NameLast
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NameLast, value, "NameLast", True)
        End Set
    End Property
    Public Property NameFirst() As String
        Get
            ' Returned untrimmed. Leading spaces are removed only in ToString.
            Return m_NameFirst
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NameFirst, value, "NameFirst", True)
        End Set
    End Property
    Public Property NameMiddle() As String
        Get
            Return m_NameMiddle
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NameMiddle, value, "NameMiddle", True)
        End Set
    End Property
    Public Property NameSuffix() As String
        Get
            Return m_NameSuffix
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NameSuffix, value, "NameSuffix", True)
        End Set
    End Property
    Public Property DOB() As InsDateTime
        Get
            ' Returns the stored date. An empty date is moved to its Nothing state only while
            ' serialization runs.
            Return m_DOB
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_DOB, value, "DOB", True)
        End Set
    End Property
    Public Property SSN() As String
        Get
            ' Returns the value with any separators intact. Only ToString limits it to nine
            ' characters and zero-fills it.
            Return m_SSN
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_SSN, value, "SSN", True)
        End Set
    End Property
    Public Property Gender() As String
        Get
            ' Returned as stored. ToString writes just the first character.
            Return m_Gender
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Gender, value, "Gender", True)
        End Set
    End Property
    Public Property DLNumber() As String
        Get
            Return m_DLNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DLNumber, value, "DLNumber", True)
        End Set
    End Property
    Public Property DLState() As String
        Get
            Return m_DLState
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DLState, value, "DLState", True)
        End Set
    End Property
    Public Property SpecialProjectsIdentifier() As String
        Get
            Return m_SpecialProjectsIdentifier
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_SpecialProjectsIdentifier, value, "SpecialProjectsIdentifier", True)
        End Set
    End Property
    Public Property SequenceNumber() As String
        Get
            ' Held as a string, not a number, so "007" and "7" stay distinct here. ToString writes
            ' them as "007" and "7" followed by two spaces.
            Return m_SequenceNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_SequenceNumber, value, "SequenceNumber", True)
        End Set
    End Property
    Public Property ClientIdentifier() As String
        Get
            Return m_ClientIdentifier
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ClientIdentifier, value, "ClientIdentifier", True)
        End Set
    End Property
    Public Property EmailAddress() As String
        Get
            ' Returned as stored. Only ToString limits it to 60 characters.
            Return m_EmailAddress
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_EmailAddress, value, "EmailAddress", True)
        End Set
    End Property
    Public Property IndividualOrBusinessType() As String
        Get
            ' Returned as stored. ToString writes only its first character, in column 238.
            Return m_IndividualOrBusinessType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_IndividualOrBusinessType, value, "IndividualOrBusinessType", True)
        End Set
    End Property
    Public Property BusinessOrTrustName() As String
        Get
            Return m_BusinessOrTrustName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustName, value, "BusinessOrTrustName", True)
        End Set
    End Property
    Public Property FEIN() As String
        Get
            ' Returned with any hyphen intact. The nine-character zero-filled form exists only in
            ' ToString output.
            Return m_FEIN
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_FEIN, value, "FEIN", True)
        End Set
    End Property
    Public Property BusinessOrTrustNameAddressType() As String
        Get
            Return m_BusinessOrTrustNameAddressType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNameAddressType, value, "BusinessOrTrustNameAddressType", True)
        End Set
    End Property
    Public Property BusinessOrTrustNameMailingAddressStreetNumber() As String
        Get
            Return m_BusinessOrTrustNameMailingAddressStreetNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNameMailingAddressStreetNumber, value, "BusinessOrTrustNameMailingAddressStreetNumber", True)
        End Set
    End Property
    Public Property BusinessOrTrustNameMailingAddressStreetName() As String
        Get
            Return m_BusinessOrTrustNameMailingAddressStreetName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNameMailingAddressStreetName, value, "BusinessOrTrustNameMailingAddressStreetName", True)
        End Set
    End Property
    Public Property BusinessOrTrustNameMailingAddressSuiteNumber() As String
        Get
            Return m_BusinessOrTrustNameMailingAddressSuiteNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNameMailingAddressSuiteNumber, value, "BusinessOrTrustNameMailingAddressSuiteNumber", True)
        End Set
    End Property
    Public Property BusinessOrTrustNameMailingAddressCity() As String
        Get
            Return m_BusinessOrTrustNameMailingAddressCity
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNameMailingAddressCity, value, "BusinessOrTrustNameMailingAddressCity", True)
        End Set
    End Property
    Public Property BusinessOrTrustNameMailingAddressState() As String
        Get
            Return m_BusinessOrTrustNameMailingAddressState
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNameMailingAddressState, value, "BusinessOrTrustNameMailingAddressState", True)
        End Set
    End Property
    Public Property BusinessOrTrustNameMailingAddressZIPCode() As String
        Get
            ' Returned as stored. ToString zero-fills it on the left to five characters, so "501"
            ' becomes "00501".
            Return m_BusinessOrTrustNameMailingAddressZIPCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNameMailingAddressZIPCode, value, "BusinessOrTrustNameMailingAddressZIPCode", True)
        End Set
    End Property
    Public Property BusinessOrTrustNameMailingAddressZIPCodeplus4() As String
        Get
            Return m_BusinessOrTrustNameMailingAddressZIPCodeplus4
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNameMailingAddressZIPCodeplus4, value, "BusinessOrTrustNameMailingAddressZIPCodeplus4", True)
        End Set
    End Property
    Public Property BusinessOrTrustNamePhoneAreaCode() As String
        Get
            Return m_BusinessOrTrustNamePhoneAreaCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNamePhoneAreaCode, value, "BusinessOrTrustNamePhoneAreaCode", True)
        End Set
    End Property
    Public Property BusinessOrTrustNamePhoneNumber() As String
        Get
            Return m_BusinessOrTrustNamePhoneNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNamePhoneNumber, value, "BusinessOrTrustNamePhoneNumber", True)
        End Set
    End Property
    Public Property BusinessOrTrustNamePhoneNumberExtension() As String
        Get
            Return m_BusinessOrTrustNamePhoneNumberExtension
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessOrTrustNamePhoneNumberExtension, value, "BusinessOrTrustNamePhoneNumberExtension", True)
        End Set
    End Property
    Public Property MaritalStatus() As String
        Get
            ' Returned as stored. It fills column 389 in ToString, and a longer value keeps only
            ' its first character.
            Return m_MaritalStatus
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_MaritalStatus, value, "MaritalStatus", True)
        End Set
    End Property
    ''' <summary>
    ''' Integer field that does not appear in the fixed-width line. With EmitDefaultValue=False, 0
    ''' is omitted from the serialized data and reads back as 0.
    ''' </summary>
    Public Property UnitNum() As Integer
        Get
            ' An Integer field starts at 0, so no hook is needed to give it a default.
            Return m_UnitNum
        End Get
        Set(ByVal value As Integer)
            ' Goes through SetFieldValue like the string properties.
            SetFieldValue(m_UnitNum, value, "UnitNum", True)
        End Set
    End Property
    ''' <summary>
    ''' Integer field that is also absent from the fixed-width line. A value of 0 is omitted on
    ''' serialization and reads back as 0.
    ''' </summary>
    Public Property NameAddressSourceId() As Integer
        Get
            ' Starts at 0 and is never written by ToString.
            Return m_NameAddressSourceId
        End Get
        Set(ByVal value As Integer)
            ' Same SetFieldValue pattern as the other setters.
            SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Runs before DataContract serialization. Setting whitespace-only strings to Nothing makes
    ''' EmitDefaultValue=False omit those members from the output, instead of writing empty or blank
    ''' elements.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Only empty, Nothing or whitespace-only strings become Nothing here. A value such as " AB
        ' " has real characters, so it is kept and serialized with its spaces, because nothing in
        ' this method trims.
        If String.IsNullOrWhiteSpace(m_ContributingCompanyAMBestNumber) Then m_ContributingCompanyAMBestNumber = Nothing
        If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        If String.IsNullOrWhiteSpace(m_InsuranceType) Then m_InsuranceType = Nothing
        If String.IsNullOrWhiteSpace(m_RelationshipToPolicyholder) Then m_RelationshipToPolicyholder = Nothing
        If String.IsNullOrWhiteSpace(m_NameLast) Then m_NameLast = Nothing
        If String.IsNullOrWhiteSpace(m_NameFirst) Then m_NameFirst = Nothing
        If String.IsNullOrWhiteSpace(m_NameMiddle) Then m_NameMiddle = Nothing
        If String.IsNullOrWhiteSpace(m_NameSuffix) Then m_NameSuffix = Nothing
        ' SSN is nulled only when blank. A value containing separators is serialized exactly as
        ' stored.
        If String.IsNullOrWhiteSpace(m_SSN) Then m_SSN = Nothing
        If String.IsNullOrWhiteSpace(m_Gender) Then m_Gender = Nothing
        If String.IsNullOrWhiteSpace(m_DLNumber) Then m_DLNumber = Nothing
        If String.IsNullOrWhiteSpace(m_DLState) Then m_DLState = Nothing
        If String.IsNullOrWhiteSpace(m_SpecialProjectsIdentifier) Then m_SpecialProjectsIdentifier = Nothing
        If String.IsNullOrWhiteSpace(m_SequenceNumber) Then m_SequenceNumber = Nothing
        If String.IsNullOrWhiteSpace(m_ClientIdentifier) Then m_ClientIdentifier = Nothing
        If String.IsNullOrWhiteSpace(m_EmailAddress) Then m_EmailAddress = Nothing
        If String.IsNullOrWhiteSpace(m_IndividualOrBusinessType) Then m_IndividualOrBusinessType = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustName) Then m_BusinessOrTrustName = Nothing
        If String.IsNullOrWhiteSpace(m_FEIN) Then m_FEIN = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNameAddressType) Then m_BusinessOrTrustNameAddressType = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNameMailingAddressStreetNumber) Then m_BusinessOrTrustNameMailingAddressStreetNumber = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNameMailingAddressStreetName) Then m_BusinessOrTrustNameMailingAddressStreetName = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNameMailingAddressSuiteNumber) Then m_BusinessOrTrustNameMailingAddressSuiteNumber = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNameMailingAddressCity) Then m_BusinessOrTrustNameMailingAddressCity = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNameMailingAddressState) Then m_BusinessOrTrustNameMailingAddressState = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNameMailingAddressZIPCode) Then m_BusinessOrTrustNameMailingAddressZIPCode = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNameMailingAddressZIPCodeplus4) Then m_BusinessOrTrustNameMailingAddressZIPCodeplus4 = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNamePhoneAreaCode) Then m_BusinessOrTrustNamePhoneAreaCode = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNamePhoneNumber) Then m_BusinessOrTrustNamePhoneNumber = Nothing
        If String.IsNullOrWhiteSpace(m_BusinessOrTrustNamePhoneNumberExtension) Then m_BusinessOrTrustNamePhoneNumberExtension = Nothing
        ' MaritalStatus is the last string field handled. m_RecordCode is left out of this list,
        ' so "SJ01" is always emitted.
        If String.IsNullOrWhiteSpace(m_MaritalStatus) Then m_MaritalStatus = Nothing
        ' Empty dates are switched to their Nothing state for the same reason, so they are left
        ' out of the serialized data.
        If m_ChangeEffectiveDate.IsEmpty() Then m_ChangeEffectiveDate.SetToNothing()
        ' A DOB that holds a value is left as it is and serialized normally.
        If m_DOB.IsEmpty() Then m_DOB.SetToNothing()
    End Sub
    ''' <summary>
    ''' Runs after serialization and restores String.Empty on every field that was set to Nothing. A
    ''' value that was whitespace-only before serializing ends up as String.Empty, so serializing
    ''' changes "   " to "" on the live object.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' This runs after the data has been written, so restoring String.Empty here cannot change
        ' the output. It only returns the live object to the non-Nothing state that the getters
        ' and ToString expect.
        If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
        If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
        If m_RelationshipToPolicyholder Is Nothing Then m_RelationshipToPolicyholder = String.Empty
        If m_NameLast Is Nothing Then m_NameLast = String.Empty
        If m_NameFirst Is Nothing Then m_NameFirst = String.Empty
        If m_NameMiddle Is Nothing Then m_NameMiddle = String.Empty
        If m_NameSuffix Is Nothing Then m_NameSuffix = String.Empty
        If m_SSN Is Nothing Then m_SSN = String.Empty
        If m_Gender Is Nothing Then m_Gender = String.Empty
        If m_DLNumber Is Nothing Then m_DLNumber = String.Empty
        If m_DLState Is Nothing Then m_DLState = String.Empty
        If m_SpecialProjectsIdentifier Is Nothing Then m_SpecialProjectsIdentifier = String.Empty
        If m_SequenceNumber Is Nothing Then m_SequenceNumber = String.Empty
        If m_ClientIdentifier Is Nothing Then m_ClientIdentifier = String.Empty
        If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
        If m_IndividualOrBusinessType Is Nothing Then m_IndividualOrBusinessType = String.Empty
        If m_BusinessOrTrustName Is Nothing Then m_BusinessOrTrustName = String.Empty
        If m_FEIN Is Nothing Then m_FEIN = String.Empty
        If m_BusinessOrTrustNameAddressType Is Nothing Then m_BusinessOrTrustNameAddressType = String.Empty
        If m_BusinessOrTrustNameMailingAddressStreetNumber Is Nothing Then m_BusinessOrTrustNameMailingAddressStreetNumber = String.Empty
        If m_BusinessOrTrustNameMailingAddressStreetName Is Nothing Then m_BusinessOrTrustNameMailingAddressStreetName = String.Empty
        If m_BusinessOrTrustNameMailingAddressSuiteNumber Is Nothing Then m_BusinessOrTrustNameMailingAddressSuiteNumber = String.Empty
        If m_BusinessOrTrustNameMailingAddressCity Is Nothing Then m_BusinessOrTrustNameMailingAddressCity = String.Empty
        If m_BusinessOrTrustNameMailingAddressState Is Nothing Then m_BusinessOrTrustNameMailingAddressState = String.Empty
        If m_BusinessOrTrustNameMailingAddressZIPCode Is Nothing Then m_BusinessOrTrustNameMailingAddressZIPCode = String.Empty
        If m_BusinessOrTrustNameMailingAddressZIPCodeplus4 Is Nothing Then m_BusinessOrTrustNameMailingAddressZIPCodeplus4 = String.Empty
        If m_BusinessOrTrustNamePhoneAreaCode Is Nothing Then m_BusinessOrTrustNamePhoneAreaCode = String.Empty
        If m_BusinessOrTrustNamePhoneNumber Is Nothing Then m_BusinessOrTrustNamePhoneNumber = String.Empty
        If m_BusinessOrTrustNamePhoneNumberExtension Is Nothing Then m_BusinessOrTrustNamePhoneNumberExtension = String.Empty
        ' MaritalStatus is the last string restored. The list matches the one in
        ' OnSerializingMethod field for field.
        If m_MaritalStatus Is Nothing Then m_MaritalStatus = String.Empty
        ' Dates set to their Nothing state for serialization are returned to their empty state.
        ' That way the object behaves the same after being serialized as before.
        If m_ChangeEffectiveDate.IsNothing() Then m_ChangeEffectiveDate.SetToEmpty()
        ' A DOB that held a value was never set to its Nothing state, so it is not touched here.
        If m_DOB.IsNothing() Then m_DOB.SetToEmpty()
    End Sub
    ''' <summary>
    ''' DataContract deserialization does not run field initializers, so any member omitted from the
    ''' data arrives as Nothing. This puts back the String.Empty defaults a new instance would have.
    ''' The property getters then return "" rather than Nothing for blank fields.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' A member present in the data keeps the value that was read, spaces included. Only
        ' missing members are filled. For example, data without ContributingCompanyAMBestNumber
        ' gives that property "" and a ToString piece of "00000".
        If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
        If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
        If m_RelationshipToPolicyholder Is Nothing Then m_RelationshipToPolicyholder = String.Empty
        If m_NameLast Is Nothing Then m_NameLast = String.Empty
        If m_NameFirst Is Nothing Then m_NameFirst = String.Empty
        If m_NameMiddle Is Nothing Then m_NameMiddle = String.Empty
        If m_NameSuffix Is Nothing Then m_NameSuffix = String.Empty
        If m_SSN Is Nothing Then m_SSN = String.Empty
        If m_Gender Is Nothing Then m_Gender = String.Empty
        If m_DLNumber Is Nothing Then m_DLNumber = String.Empty
        If m_DLState Is Nothing Then m_DLState = String.Empty
        If m_SpecialProjectsIdentifier Is Nothing Then m_SpecialProjectsIdentifier = String.Empty
        If m_SequenceNumber Is Nothing Then m_SequenceNumber = String.Empty
        If m_ClientIdentifier Is Nothing Then m_ClientIdentifier = String.Empty
        If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
        If m_IndividualOrBusinessType Is Nothing Then m_IndividualOrBusinessType = String.Empty
        If m_BusinessOrTrustName Is Nothing Then m_BusinessOrTrustName = String.Empty
        If m_FEIN Is Nothing Then m_FEIN = String.Empty
        If m_BusinessOrTrustNameAddressType Is Nothing Then m_BusinessOrTrustNameAddressType = String.Empty
        If m_BusinessOrTrustNameMailingAddressStreetNumber Is Nothing Then m_BusinessOrTrustNameMailingAddressStreetNumber = String.Empty
        If m_BusinessOrTrustNameMailingAddressStreetName Is Nothing Then m_BusinessOrTrustNameMailingAddressStreetName = String.Empty
        If m_BusinessOrTrustNameMailingAddressSuiteNumber Is Nothing Then m_BusinessOrTrustNameMailingAddressSuiteNumber = String.Empty
        If m_BusinessOrTrustNameMailingAddressCity Is Nothing Then m_BusinessOrTrustNameMailingAddressCity = String.Empty
        If m_BusinessOrTrustNameMailingAddressState Is Nothing Then m_BusinessOrTrustNameMailingAddressState = String.Empty
        If m_BusinessOrTrustNameMailingAddressZIPCode Is Nothing Then m_BusinessOrTrustNameMailingAddressZIPCode = String.Empty
        If m_BusinessOrTrustNameMailingAddressZIPCodeplus4 Is Nothing Then m_BusinessOrTrustNameMailingAddressZIPCodeplus4 = String.Empty
        If m_BusinessOrTrustNamePhoneAreaCode Is Nothing Then m_BusinessOrTrustNamePhoneAreaCode = String.Empty
        If m_BusinessOrTrustNamePhoneNumber Is Nothing Then m_BusinessOrTrustNamePhoneNumber = String.Empty
        If m_BusinessOrTrustNamePhoneNumberExtension Is Nothing Then m_BusinessOrTrustNamePhoneNumberExtension = String.Empty
        ' This fills the last of the string fields. m_RecordCode is not in this list.
        If m_MaritalStatus Is Nothing Then m_MaritalStatus = String.Empty
        ' Dates omitted from the data are moved from their Nothing state to their empty state,
        ' matching what OnSerializedMethod does.
        If m_ChangeEffectiveDate.IsNothing() Then m_ChangeEffectiveDate.SetToEmpty()
        ' A DOB present in the data keeps the value that was read.
        If m_DOB.IsNothing() Then m_DOB.SetToEmpty()
    End Sub
End Class
End Namespace
