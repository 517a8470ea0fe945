' Holds one fixed-width current-carrier record with record code MR01 and renders it as a single
' text line. Setters store values through SetFieldValue from InsObject, and ToString trims, cuts
' and pads each value into a fixed column range. Before serializing, blank strings and empty dates
' are switched to Nothing, so the EmitDefaultValue:=False members leave them out of the output.
' After writing, and again after reading, those fields are set back to empty, which returns the
' object to the state the constructor creates.
#Region " Imports "

Imports System.Runtime.Serialization
Imports System.Text

#End Region


Namespace Objects.ThirdParty

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CurrentCarrierMR01
        Inherits InsObject

#Region " Constructor "

        Public Sub New()
            ' The record code is fixed here and has no setter, so every instance built this way
            ' writes MR01 as characters 1 to 4 of its line.
            Me.m_RecordCode = "MR01"
            ' Strings start empty rather than Nothing, which matches the state that the
            ' serialization hooks restore later.
            Me.m_ContributingCompanyAMBestNumber = String.Empty
            Me.m_PolicyNumber = String.Empty
            Me.m_InsuranceType = String.Empty
            Me.m_CancellationReasonCode = String.Empty
            Me.m_HouseholdNumber = String.Empty
            Me.m_ALIRtSActivityCode = String.Empty
            Me.m_UnpaidPremium = String.Empty
        End Sub

#End Region

#Region " Methods "

        Public Overrides Function ToString() As String
            Dim builder As New StringBuilder
            ' Columns, 1-based: code 1-4, AM Best number 5-9, policy 10-29, insurance type 30-31,
            ' change date 32-39, cancellation reason 40-43, reinstatement date 44-51, household
            ' 52-71, filler 72-81, activity code 82-84, unpaid premium 85-89, filler 90-999, then
            ' CRLF.
            builder.Append(Me.RecordCode)
            ' Left keeps at most five characters and PadLeft fills with zeros, so "123" becomes
            ' "00123" and "1234567" becomes "12345".
            builder.Append(Left(Me.ContributingCompanyAMBestNumber.SafeValue().Trim, 5).PadLeft(5, "0"))
            ' Text fields are left-aligned and space-filled to their width; "AB12" becomes "AB12"
            ' followed by 16 spaces.
            builder.Append(Left(Me.PolicyNumber.SafeValue().Trim, 20).PadRight(20, " "))
            builder.Append(Left(Me.InsuranceType.SafeValue().Trim, 2).PadRight(2, " "))
            ' A date that formats as 18000101 is written as eight zeros; any other date is written
            ' as yyyyMMdd.
            builder.Append(Replace(Me.ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            builder.Append(Left(Me.CancellationReasonCode.SafeValue().Trim, 4).PadRight(4, " "))
            builder.Append(Replace(Me.ReinstatementDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            builder.Append(Left(Me.HouseholdNumber.SafeValue().Trim, 20).PadRight(20, " "))
            ' These ten blanks keep the activity code at column 82.
            builder.Append(Space(10))
            builder.Append(Left(Me.ALIRtSActivityCode.SafeValue().Trim, 3).PadRight(3, " "))
            ' The unpaid premium is held as text but laid out like a number, right-aligned and
            ' zero-filled: "250" becomes "00250".
            builder.Append(Left(Me.UnpaidPremium.SafeValue().Trim, 5).PadLeft(5, "0"))
            ' 89 characters of data plus 910 spaces give a 999-character line, and the CRLF ends
            ' the record so records can be joined one after another.
            builder.Append(Space(910) & vbCrLf)
            Return builder.ToString
        End Function

#End Region

#Region " Fields "

        ''' <summary>
        ''' With EmitDefaultValue:=False, a member whose value is Nothing is left out of the
        ''' serialized data. The OnSerializing hook relies on this to drop blank values.
        ''' </summary>
        <DataMember(Name:="RecordCode", EmitDefaultValue:=False)>
        Private m_RecordCode As String

        <DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)>
        Private m_ContributingCompanyAMBestNumber As String

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        <DataMember(Name:="InsuranceType", EmitDefaultValue:=False)>
        Private m_InsuranceType As String

        <DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)>
        Private m_ChangeEffectiveDate As InsDateTime

        <DataMember(Name:="CancellationReasonCode", EmitDefaultValue:=False)>
        Private m_CancellationReasonCode As String

        <DataMember(Name:="ReinstatementDate", EmitDefaultValue:=False)>
        Private m_ReinstatementDate As InsDateTime

        <DataMember(Name:="HouseholdNumber", EmitDefaultValue:=False)>
        Private m_HouseholdNumber As String

        <DataMember(Name:="ALIRtSActivityCode", EmitDefaultValue:=False)>
        Private m_ALIRtSActivityCode As String

        <DataMember(Name:="UnpaidPremium", EmitDefaultValue:=False)>
        Private m_UnpaidPremium As String

#End Region

#Region " Properties "

        ''' <summary>
        ''' Has no setter, so its value comes only from the constructor or from deserialized data.
        ''' </summary>
        Public ReadOnly Property RecordCode() As String
            Get
                Return Me.m_RecordCode
            End Get
        End Property

        ''' <summary>
        ''' Every setter passes the backing field, the new value, the property name and True to
        ''' SetFieldValue on InsObject, so a change goes through the base class and not by direct
        ''' assignment.
        ''' </summary>
        Public Property ContributingCompanyAMBestNumber() As String
            Get
                Return Me.m_ContributingCompanyAMBestNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_ContributingCompanyAMBestNumber, value, "ContributingCompanyAMBestNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' A20
        ''' </summary>
        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' A02
        ''' </summary>
        Public Property InsuranceType() As String
            Get
                Return Me.m_InsuranceType
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_InsuranceType, value, "InsuranceType", True)
            End Set
        End Property

        ''' <summary>
        ''' D08
        ''' </summary>
        Public Property ChangeEffectiveDate() As InsDateTime
            Get
                Return Me.m_ChangeEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Me.m_ChangeEffectiveDate, value, "ChangeEffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' A04
        ''' </summary>
        Public Property CancellationReasonCode() As String
            Get
                Return Me.m_CancellationReasonCode
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_CancellationReasonCode, value, "CancellationReasonCode", True)
            End Set
        End Property

        ''' <summary>
        ''' D08
        ''' </summary>
        Public Property ReinstatementDate() As InsDateTime
            Get
                Return Me.m_ReinstatementDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Me.m_ReinstatementDate, value, "ReinstatementDate", True)
            End Set
        End Property

        ''' <summary>
        ''' U20
        ''' </summary>
        Public Property HouseholdNumber() As String
            Get
                Return Me.m_HouseholdNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_HouseholdNumber, value, "HouseholdNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' A03
        ''' </summary>
        Public Property ALIRtSActivityCode() As String
            Get
                Return Me.m_ALIRtSActivityCode
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_ALIRtSActivityCode, value, "ALIRtSActivityCode", True)
            End Set
        End Property

        ''' <summary>
        ''' N05
        ''' </summary>
        Public Property UnpaidPremium() As String
            Get
                Return Me.m_UnpaidPremium
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_UnpaidPremium, value, "UnpaidPremium", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs before writing. It changes the object in place, so the fields stay Nothing until
        ''' OnSerializedMethod runs.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also catches values made only of spaces, so "   " is left out
            ' just like an empty string.
            If String.IsNullOrWhiteSpace(Me.m_ContributingCompanyAMBestNumber) = True Then Me.m_ContributingCompanyAMBestNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) = True Then Me.m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_InsuranceType) = True Then Me.m_InsuranceType = Nothing
            If String.IsNullOrWhiteSpace(Me.m_CancellationReasonCode) = True Then Me.m_CancellationReasonCode = Nothing
            If String.IsNullOrWhiteSpace(Me.m_HouseholdNumber) = True Then Me.m_HouseholdNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ALIRtSActivityCode) = True Then Me.m_ALIRtSActivityCode = Nothing
            If String.IsNullOrWhiteSpace(Me.m_UnpaidPremium) = True Then Me.m_UnpaidPremium = Nothing
            ' Dates use their own empty and nothing states rather than a null reference, so an
            ' empty date is marked nothing here and is dropped in the same way as a blank string.
            If Me.m_ChangeEffectiveDate.IsEmpty Then Me.m_ChangeEffectiveDate.SetToNothing()
            If Me.m_ReinstatementDate.IsEmpty Then Me.m_ReinstatementDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing. It undoes the Nothing values set by OnSerializingMethod, so the
        ''' object can be used and printed again right away.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' A field that was only whitespace before serializing comes back as String.Empty, not
            ' as its original spaces; in the fixed-width output both become padding.
            If Me.m_ContributingCompanyAMBestNumber Is Nothing Then Me.m_ContributingCompanyAMBestNumber = String.Empty
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
            If Me.m_InsuranceType Is Nothing Then Me.m_InsuranceType = String.Empty
            If Me.m_CancellationReasonCode Is Nothing Then Me.m_CancellationReasonCode = String.Empty
            If Me.m_HouseholdNumber Is Nothing Then Me.m_HouseholdNumber = String.Empty
            If Me.m_ALIRtSActivityCode Is Nothing Then Me.m_ALIRtSActivityCode = String.Empty
            If Me.m_UnpaidPremium Is Nothing Then Me.m_UnpaidPremium = String.Empty
            ' Swaps a nothing-state date back to empty, mirroring what OnSerializingMethod did.
            If Me.m_ChangeEffectiveDate.IsNothing Then Me.m_ChangeEffectiveDate.SetToEmpty()
            If Me.m_ReinstatementDate.IsNothing Then Me.m_ReinstatementDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members that are missing from the incoming data remain Nothing after reading, so the
        ''' same reset is applied here before the object is used.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Without this step, ToString would receive Nothing for any string field that was left
            ' out of the data.
            If Me.m_ContributingCompanyAMBestNumber Is Nothing Then Me.m_ContributingCompanyAMBestNumber = String.Empty
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
            If Me.m_InsuranceType Is Nothing Then Me.m_InsuranceType = String.Empty
            If Me.m_CancellationReasonCode Is Nothing Then Me.m_CancellationReasonCode = String.Empty
            If Me.m_HouseholdNumber Is Nothing Then Me.m_HouseholdNumber = String.Empty
            If Me.m_ALIRtSActivityCode Is Nothing Then Me.m_ALIRtSActivityCode = String.Empty
            If Me.m_UnpaidPremium Is Nothing Then Me.m_UnpaidPremium = String.Empty
            ' Turns dates that were left out back into empty dates, so a later ToString formats
            ' them the same way as on a newly built object.
            If Me.m_ChangeEffectiveDate.IsNothing Then Me.m_ChangeEffectiveDate.SetToEmpty()
            If Me.m_ReinstatementDate.IsNothing Then Me.m_ReinstatementDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
