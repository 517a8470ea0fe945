Imports System.Runtime.Serialization
Imports System.Text
Imports Diamond.Common.Extensions

Namespace Objects.ThirdParty

    ''' <summary>
    ''' FR01 record of the current carrier file: one finance company (lienholder) of the property
    ''' its PR01 describes. It carries the record key of the other records (AM Best number, policy
    ''' number, insurance type, change date) and then the finance company's fields, in the same
    ''' fixed-width style: text is cut to its width and padded right, numbers are zero-filled on
    ''' the left, and the record is 999 characters long, like the NP01 or MR01 record, ending with
    ''' CR LF.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CurrentCarrierFR01
        Inherits CurrentCarrierFinanceCompany

        ''' <summary>
        ''' Has no setter and starts as "FR01", so every record this class writes begins with those
        ''' four characters.
        ''' </summary>
        <DataMember(Name:="RecordCode", EmitDefaultValue:=False)> Private m_RecordCode As String = "FR01"
        <DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)> Private m_ContributingCompanyAMBestNumber As String = String.Empty
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
        <DataMember(Name:="InsuranceType", EmitDefaultValue:=False)> Private m_InsuranceType As String = String.Empty
        ''' <summary>
        ''' Has no initial value. ToString formats it as yyyyMMdd, and the value 18000101 comes out
        ''' as "00000000".
        ''' </summary>
        <DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)> Private m_ChangeEffectiveDate As InsDateTime

        ''' <summary>
        ''' Builds the record field by field in the fixed positions marked on each line. Each text
        ''' value is trimmed, cut to its width with Left, then padded. For example, AM Best number
        ''' "1234" becomes "01234", "1234567" becomes "12345", and policy number "AB12" becomes
        ''' "AB12" followed by 16 spaces. The widths add up to 172 characters before the filler.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim builder As New StringBuilder

            builder.Append(RecordCode)                                                                  '1-4
            builder.Append(Left(ContributingCompanyAMBestNumber.SafeValue.Trim, 5).PadLeft(5, "0"c))   '5-9
            builder.Append(Left(PolicyNumber.SafeValue.Trim, 20).PadRight(20, " "c))                   '10-29
            builder.Append(Left(InsuranceType.SafeValue.Trim, 2).PadRight(2, " "c))                   '30-31
            ' Relies on the yyyyMMdd format always giving 8 characters, so positions 32-39 line
            ' up. Replace only zero-fills that one exact value.
            builder.Append(Replace(ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))  '32-39
            builder.Append(Left(FinanceCompanyName.SafeValue.Trim, 40).PadRight(40, " "c))             '40-79
            builder.Append(Left(FinanceCompanyType.SafeValue.Trim, 1).PadRight(1, " "c))               '80-80
            builder.Append(Left(FinanceCompanyAddressHouseNumber.SafeValue.Trim, 9).PadRight(9, " "c)) '81-89
            builder.Append(Left(FinanceCompanyAddressStreetName.SafeValue.Trim, 20).PadRight(20, " "c)) '90-109
            builder.Append(Left(FinanceCompanyAddressAptNumber.SafeValue.Trim, 5).PadRight(5, " "c))   '110-114
            builder.Append(Left(FinanceCompanyAddressCity.SafeValue.Trim, 20).PadRight(20, " "c))      '115-134
            builder.Append(Left(FinanceCompanyAddressState.SafeValue.Trim, 2).PadRight(2, " "c))      '135-136
            ' Zero-fills ZIP codes on the left: "4501" becomes "04501". An empty value gives
            ' "00000", and an empty ZIP+4 gives "0000".
            builder.Append(Left(FinanceCompanyAddressZipCode.SafeValue.Trim, 5).PadLeft(5, "0"c))      '137-141
            builder.Append(Left(FinanceCompanyAddressZipCode4.SafeValue.Trim, 4).PadLeft(4, "0"c))     '142-145
            builder.Append(Left(FinanceCompanyLoanNumber.SafeValue.Trim, 20).PadRight(20, " "c))       '146-165
            ' The amount is cut and padded as text, so a decimal point counts toward the 7
            ' characters: "125" becomes "0000125" and "125.50" becomes "0125.50".
            builder.Append(Left(FinanceCompanyPremiumAmountDue.SafeValue.Trim, 7).PadLeft(7, "0"c))    '166-172
            ' The 827 spaces take the record from 172 to exactly 999 characters, and CR LF
            ' follows, so the returned string is 1001 long. If any field width above changes, this
            ' count must change with it to keep later positions right.
            builder.Append(Space(827) & vbCrLf)                                                         '173-999

            Return builder.ToString
        End Function

        Public ReadOnly Property RecordCode() As String
            Get
                Return m_RecordCode
            End Get
        End Property

        Public Property ContributingCompanyAMBestNumber() As String
            Get
                Return m_ContributingCompanyAMBestNumber
            End Get
            Set(ByVal Value As String)
                ' The setters store the value as given, without trimming or cutting. Trimming and
                ' cutting to width happen only in ToString, so a long policy number is kept whole
                ' here and shortened only in the record.
                SetFieldValue(m_ContributingCompanyAMBestNumber, Value, "ContributingCompanyAMBestNumber", True)
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property

        Public Property InsuranceType() As String
            Get
                Return m_InsuranceType
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_InsuranceType, Value, "InsuranceType", True)
            End Set
        End Property

        Public Property ChangeEffectiveDate() As InsDateTime
            Get
                Return m_ChangeEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_ChangeEffectiveDate, Value, "ChangeEffectiveDate", True)
            End Set
        End Property
    End Class
End Namespace
