' Holds one carrier record with its list of coverages, and renders them as one fixed-width text
' line through ToString. Each string field is trimmed, cut to a set width and padded: some with
' leading zeros, others with trailing spaces. Each coverage then adds a 20-character block, and
' 758 spaces plus a line break close the line. Property setters go through the base class's
' SetFieldValue, and Children exposes the coverage collection to generic traversal. Serialization
' hooks turn blank strings and empty dates into Nothing so the data contract omits them, then
' restore them afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Extensions
Imports System.Text

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Do not use this class
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(CurrentCarrierCoverage))>
    Partial Public Class CurrentCarrierSP01
        Inherits InsObject

#Region " Data "
#Region " Self "
        ''' <summary>
        ''' Starts as "SP01" and is exposed only through a read-only property, so ToString writes it
        ''' first and without padding or truncation.
        ''' </summary>
        <DataMember(Name:="RecordCode", EmitDefaultValue:=False)> Private m_RecordCode As String = "SP01"
        <DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)> Private m_ContributingCompanyAMBestNumber As String = String.Empty
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
        <DataMember(Name:="InsuranceType", EmitDefaultValue:=False)> Private m_InsuranceType As String = String.Empty
        <DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)> Private m_ChangeEffectiveDate As InsDateTime
        <DataMember(Name:="PropertyIdentifier", EmitDefaultValue:=False)> Private m_PropertyIdentifier As String = String.Empty
        <DataMember(Name:="LocationNumber", EmitDefaultValue:=False)> Private m_LocationNumber As String = String.Empty
#End Region
#End Region
#Region " Strings "
        ''' <summary>
        ''' Builds the line field by field in a fixed order, so any width change shifts every later
        ''' column.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim builder As New StringBuilder

            builder.Append(RecordCode)
            ' Left keeps at most 5 characters and PadLeft fills the remainder with zeros, so "123"
            ' becomes "00123" and "1234567" becomes "12345".
            builder.Append(Left(ContributingCompanyAMBestNumber.SafeValue.Trim, 5).PadLeft(5, "0"c))
            ' Text fields are left-aligned in their slot: a 12-character policy number is followed
            ' by 8 spaces to fill 20 columns.
            builder.Append(Left(PolicyNumber.SafeValue.Trim, 20).PadRight(20, " "c))
            builder.Append(Left(InsuranceType.SafeValue.Trim, 2).PadRight(2, " "c))
            ' The date always yields 8 digits, and any "18000101" in that text is written as eight
            ' zeros instead.
            builder.Append(Replace(ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))
            builder.Append(Left(PropertyIdentifier.SafeValue.Trim, 2).PadRight(2, " "c))
            ' Each coverage appends 4 + 8 + 5 + 3 = 20 characters, so the line length grows with
            ' the count; two coverages add 40 characters, and an empty collection adds none.
            For Each Coverage In CurrentCarrierCoverages
                builder.Append(Left(Coverage.CoverageType.SafeValue.Trim, 4).PadRight(4, " "c))
                builder.Append(Left(Coverage.IndividualLimit.SafeValue.Trim, 8).PadLeft(8, "0"c))
                builder.Append(Left(Coverage.DeductibleAmount.SafeValue.Trim, 5).PadLeft(5, "0"c))
                builder.Append(Left(Coverage.DeductiblePercentage.SafeValue.Trim, 3).PadLeft(3, "0"c))
            Next
            ' The 758 trailing spaces are appended after the coverage blocks whatever their
            ' number, and vbCrLf ends the record so lines can be concatenated.
            builder.Append(Space(758) & vbCrLf)

            Return builder.ToString
        End Function
#End Region
#Region " Public Data Properties and Accessors "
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
        Public Property PropertyIdentifier() As String
            Get
                Return m_PropertyIdentifier
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PropertyIdentifier, Value, "PropertyIdentifier", True)
            End Set
        End Property
        Public Property LocationNumber() As String
            Get
                Return m_LocationNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LocationNumber, Value, "LocationNumber", True)
            End Set
        End Property
        ''' <summary>
        ''' Serialized under its own member name and omitted when Nothing; the property below keeps
        ''' callers from ever seeing that Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CurrentCarrierCoverages", EmitDefaultValue:=False)>
        Protected m_CurrentCarrierCoverages As InsCollection(Of CurrentCarrierCoverage)
        Public Property CurrentCarrierCoverages() As InsCollection(Of CurrentCarrierCoverage)
            Get
                ' Created lazily, so reading the property never returns Nothing, even after
                ' deserialization leaves the field unset.
                If m_CurrentCarrierCoverages Is Nothing Then m_CurrentCarrierCoverages = New InsCollection(Of CurrentCarrierCoverage)
                Return m_CurrentCarrierCoverages
            End Get
            Set(ByVal Value As InsCollection(Of CurrentCarrierCoverage))
                SetFieldValue(m_CurrentCarrierCoverages, Value, "CurrentCarrierCoverages", False)
            End Set
        End Property
#End Region
#Region " Children Methods "
        ''' <summary>
        ''' Marked NonSerialized, so after deserialization it is Nothing and the Children getter
        ''' rebuilds it on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of CurrentCarrierSP01)
        Public Overrides ReadOnly Property Children() As Objects.Children
            Get
                If m_Children Is Nothing Then
                    ' Wraps the base Children so inherited entries stay visible, then registers
                    ' the coverage collection with a getter and a setter. It is built once and
                    ' cached for later calls.
                    m_Children = New Children(Of CurrentCarrierSP01)(MyBase.Children)
                    m_Children.Add("CurrentCarrierCoverages", Function(x) x.CurrentCarrierCoverages, Sub(x, y) x.CurrentCarrierCoverages = y)
                End If

                Return m_Children
            End Get
        End Property
#End Region

#Region " Serialization Methods "
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only strings become Nothing before writing, so EmitDefaultValue:=False
            ' drops them from the output. A field holding only spaces comes back as an empty
            ' string once OnSerializedMethod runs.
            If String.IsNullOrWhiteSpace(m_ContributingCompanyAMBestNumber) Then m_ContributingCompanyAMBestNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_InsuranceType) Then m_InsuranceType = Nothing
            If String.IsNullOrWhiteSpace(m_PropertyIdentifier) Then m_PropertyIdentifier = Nothing
            If String.IsNullOrWhiteSpace(m_LocationNumber) Then m_LocationNumber = Nothing
            ' An empty date is switched to its Nothing state for the same reason, so it is not
            ' emitted.
            If m_ChangeEffectiveDate.IsEmpty Then m_ChangeEffectiveDate.SetToNothing()
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing to undo the OnSerializingMethod changes, so the live object again
            ' holds empty strings rather than Nothing.
            If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
            If m_PropertyIdentifier Is Nothing Then m_PropertyIdentifier = String.Empty
            If m_LocationNumber Is Nothing Then m_LocationNumber = String.Empty
            If m_ChangeEffectiveDate.IsNothing Then m_ChangeEffectiveDate.SetToEmpty()
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members absent from the incoming data arrive as Nothing because field initializers
            ' do not run during deserialization. This restores the empty-string and empty-date
            ' defaults the properties and ToString work with.
            If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
            If m_PropertyIdentifier Is Nothing Then m_PropertyIdentifier = String.Empty
            If m_LocationNumber Is Nothing Then m_LocationNumber = String.Empty
            If m_ChangeEffectiveDate.IsNothing Then m_ChangeEffectiveDate.SetToEmpty()
        End Sub
#End Region

    End Class

End Namespace
