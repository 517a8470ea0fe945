' Declares two serializable claim data objects built the same way: a claim summary holding a claim
' number, loss date and FEMAFirmId, and a coverage record holding ids, descriptions, Decimal
' limits and deductible, external identifiers and a stacked flag. Both inherit InsObject, and
' their properties read protected fields and write through the inherited SetFieldValue with the
' property name. Every data member omits its default value. In each class, three serialization
' callbacks make blank strings Nothing before writing and turn them back into empty strings after
' writing and after reading. Most coverage fields also carry DataField column names, while the
' summary's fields carry none.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.DC

    ''' <summary>
    ''' Because DataMember is placed on the protected fields, the fields themselves are what gets
    ''' written and read, under the names given in each attribute.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="DCClaimSummary", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class DCClaimSummary
        Inherits InsObject

        Public Sub New()
        End Sub

        ''' <summary>
        ''' No field of this class has a DataField attribute, so its members take part only in the
        ''' data contract. A blank claim number is removed from the output by the OnSerializing
        ''' callback below.
        ''' </summary>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' A Date still at its default (midnight, 1 January of year 1) is omitted on write because
        ''' EmitDefaultValue is False, and an omitted LossDate reads back as that same value. The
        ''' callbacks do not touch this field, so an unset loss date shows up only as that minimum
        ''' date.
        ''' </summary>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
        Protected m_LossDate As Date
        Public Property LossDate() As Date
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_LossDate, value, "LossDate", True)
            End Set
        End Property


        <DataMember(Name:="FEMAFirmId", EmitDefaultValue:=False)> _
        Protected m_FEMAFirmId As String
        Public Property FEMAFirmId() As String
            Get
                Return m_FEMAFirmId
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FEMAFirmId, value, "FEMAFirmId", True)
            End Set
        End Property


#Region "Serialization Support"

        '**********************************************************************************************************************
        ';OnSerializingMethod
        ' This method will be called before the serialization process begins. A good place to set default values
        ' for properties since if a property contains a default value it will not be serialized in the SOAP
        ' message and will save data space.
        '**********************************************************************************************************************
        <OnSerializing()> _
         Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Only the two string fields are normalised here: Nothing, empty or whitespace-only
            ' becomes Nothing so it is dropped from the output. For example, a ClaimNumber of " "
            ' is not emitted at all.
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
                m_ClaimNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FEMAFirmId) Then
                m_FEMAFirmId = Nothing
            End If
        End Sub

        '**********************************************************************************************************************
        ';OnSerializedMethod
        ' This method will be called after the serialization process has completed. This is the place to reset any
        ' properties that were set to default values in the OnSerializingMethod but were not intended to remain the default value.
        '**********************************************************************************************************************
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If

            If m_FEMAFirmId Is Nothing Then
                m_FEMAFirmId = String.Empty
            End If
        End Sub

        '**********************************************************************************************************************
        ';OnDeserializedMethod
        ' This method will be called after the de-serialization process has completed. This is the place to set any
        ' properties that are required but need to be initialized to default values if they are not set in the incoming
        ' SOAP message.
        '**********************************************************************************************************************
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members missing from the message arrive as Nothing because only present members are
            ' filled. Replacing them here means ClaimNumber and FEMAFirmId return String.Empty
            ' rather than Nothing on a freshly deserialized instance.
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_FEMAFirmId Is Nothing Then
                m_FEMAFirmId = String.Empty
            End If
        End Sub

#End Region


    End Class

    ''' <summary>
    ''' The ids, numeric limits, deductible and flag are value types that the callbacks leave alone,
    ''' while all eight string fields are normalised by the three callbacks at the end of the class.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="DCCoverage", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class DCCoverage
        Inherits InsObject

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Integer ids such as this one are omitted on write when 0 and read back as 0, so a zero
        ''' id and an absent one look the same to a receiver.
        ''' </summary>
        <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)> _
        <DataField("claimexposure_id")> _
        Protected m_ClaimExposureId As Integer
        Public Property ClaimExposureId() As Integer
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimExposureId, value, "ClaimExposureId", True)
            End Set
        End Property

        <DataMember(Name:="SubExposureDscr", EmitDefaultValue:=False)> _
        <DataField("subexposure_dscr")> _
        Protected m_SubExposureDscr As String
        Public Property SubExposureDscr() As String
            Get
                Return m_SubExposureDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SubExposureDscr, value, "SubExposureDscr", True)
            End Set
        End Property

        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
        <DataField("coveragecode_id")> _
        Protected m_CoverageCodeId As Integer
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Like the other integer members, CoverageNum is absent from the message whenever it is 0.
        ''' </summary>
        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> _
        <DataField("coverage_num")> _
        Protected m_CoverageNum As Integer
        Public Property CoverageNum() As Integer
            Get
                Return m_CoverageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CoverageNum, value, "CoverageNum", True)
            End Set
        End Property

        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        <DataField("description")> _
        Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' The Decimal limits follow the same default rule: a limit of 0 is not written and reads
        ''' back as 0, so a zero limit and an absent one are indistinguishable after a round trip. A
        ''' limit of 25000.50, by contrast, is written and read unchanged.
        ''' </summary>
        <DataMember(Name:="PerPersonLimit", EmitDefaultValue:=False)> _
        <DataField("perpersonlimit")> _
        Protected m_PerPersonLimit As Decimal
        Public Property PerPersonLimit() As Decimal
            Get
                Return m_PerPersonLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PerPersonLimit, value, "PerPersonLimit", True)
            End Set
        End Property

        <DataMember(Name:="PerOccurrenceLimit", EmitDefaultValue:=False)> _
        <DataField("peroccurrencelimit")> _
        Protected m_PerOccurrenceLimit As Decimal
        Public Property PerOccurrenceLimit() As Decimal
            Get
                Return m_PerOccurrenceLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PerOccurrenceLimit, value, "PerOccurrenceLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' A separate string held alongside the Decimal limit fields. When blank it is cleared to
        ''' Nothing before writing and restored to String.Empty afterwards.
        ''' </summary>
        <DataMember(Name:="LimitDescription", EmitDefaultValue:=False)> _
        <DataField("limit_dscr")> _
        Protected m_LimitDescription As String
        Public Property LimitDescription() As String
            Get
                Return m_LimitDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LimitDescription, value, "LimitDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Deductible is a Decimal amount, and DeductibleDescription below is separate text mapped
        ''' to its own deductible_dscr column. Nothing in this class keeps the two in agreement.
        ''' </summary>
        <DataMember(Name:="Deductible", EmitDefaultValue:=False)> _
        <DataField("deductible")> _
        Protected m_Deductible As Decimal
        Public Property Deductible() As Decimal
            Get
                Return m_Deductible
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Deductible, value, "Deductible", True)
            End Set
        End Property

        <DataMember(Name:="DeductibleDescription", EmitDefaultValue:=False)> _
        <DataField("deductible_dscr")> _
        Protected m_DeductibleDescription As String
        Public Property DeductibleDescription() As String
            Get
                Return m_DeductibleDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_DeductibleDescription, value, "DeductibleDescription", True)
            End Set
        End Property

        <DataMember(Name:="PerPolicyLimit", EmitDefaultValue:=False)> _
        <DataField("perpolicylimit")> _
        Protected m_PerPolicyLimit As Decimal
        Public Property PerPolicyLimit() As Decimal
            Get
                Return m_PerPolicyLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PerPolicyLimit, value, "PerPolicyLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' When blank, it is omitted on write and comes back as String.Empty, not Nothing, after
        ''' deserialization.
        ''' </summary>
        <DataMember(Name:="AggregateCode", EmitDefaultValue:=False)> _
        <DataField("aggregatecode")> _
        Protected m_AggregateCode As String
        Public Property AggregateCode() As String
            Get
                Return m_AggregateCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AggregateCode, value, "AggregateCode", True)
            End Set
        End Property

        <DataMember(Name:="ExternalCoverageIdentifier", EmitDefaultValue:=False)> _
        <DataField("external_coverage_identifier")> _
        Protected m_ExternalCoverageIdentifier As String
        Public Property ExternalCoverageIdentifier() As String
            Get
                Return m_ExternalCoverageIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ExternalCoverageIdentifier, value, "ExternalCoverageIdentifier", True)
            End Set
        End Property

        <DataMember(Name:="ExternalUnitIdentifier", EmitDefaultValue:=False)> _
        <DataField("external_unit_identifier")> _
        Protected m_ExternalUnitIdentifier As String
        Public Property ExternalUnitIdentifier() As String
            Get
                Return m_ExternalUnitIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ExternalUnitIdentifier, value, "ExternalUnitIdentifier", True)
            End Set
        End Property

        ''' <summary>
        ''' The property name differs from its column, since TotalLimit maps to manuallimitamount.
        ''' It is also the only DataField in this class given the True second argument.
        ''' </summary>
        <DataMember(Name:="TotalLimit", EmitDefaultValue:=False)> _
        <DataField("manuallimitamount", True)> _
        Protected m_TotalLimit As Decimal
        Public Property TotalLimit() As Decimal
            Get
                Return m_TotalLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_TotalLimit, value, "TotalLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' MaxItemLimit, StackedInd, CoverageExternalOptions and ASLId carry no DataField
        ''' attribute, so they appear only in the data contract. A MaxItemLimit of 0 is omitted like
        ''' the other Decimal limits.
        ''' </summary>
        <DataMember(Name:="MaxItemLimit", EmitDefaultValue:=False)> _
        Protected m_MaxItemLimit As Decimal
        Public Property MaxItemLimit() As Decimal
            Get
                Return m_MaxItemLimit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_MaxItemLimit, value, "MaxItemLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' A Boolean at its default False is omitted on write and deserializes as False, so only a
        ''' True value ever appears in the serialized output.
        ''' </summary>
        <DataMember(Name:="StackedInd", EmitDefaultValue:=False)> _
        Protected m_StackedInd As Boolean
        Public Property StackedInd() As Boolean
            Get
                Return m_StackedInd
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_StackedInd, value, "StackedInd", True)
            End Set
        End Property

        <DataMember(Name:="CoverageLimitations", EmitDefaultValue:=False)> _
        <DataField("coverage_limitations")> _
        Protected m_CoverageLimitations As String
        Public Property CoverageLimitations() As String
            Get
                Return m_CoverageLimitations
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CoverageLimitations, value, "CoverageLimitations", True)
            End Set
        End Property

        ''' <summary>
        ''' The callbacks never touch this member: its value is written as is unless it equals the
        ''' type default, in which case it is omitted, and it is read back without normalisation.
        ''' </summary>
        <DataMember(Name:="CoverageExternalOptions", EmitDefaultValue:=False)> _
        Protected m_CoverageExternalOptions As CoverageCodeExternalOptions
        Public Property CoverageExternalOptions() As CoverageCodeExternalOptions
            Get
                Return m_CoverageExternalOptions
            End Get
            Set(ByVal value As CoverageCodeExternalOptions)
                SetFieldValue(Of CoverageCodeExternalOptions)(m_CoverageExternalOptions, value, "CoverageExternalOptions", True)
            End Set
        End Property

        <DataMember(Name:="ASLId", EmitDefaultValue:=False)> _
        Protected m_ASLId As Integer
        Public Property ASLId() As Integer
            Get
                Return m_ASLId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ASLId, value, "ASLId", True)
            End Set
        End Property

#Region "Serialization Support"

        '**********************************************************************************************************************
        ';OnSerializingMethod
        ' This method will be called before the serialization process begins. A good place to set default values
        ' for properties since if a property contains a default value it will not be serialized in the SOAP
        ' message and will save data space.
        '**********************************************************************************************************************
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs before writing. Each of the eight string fields that is Nothing, empty or
            ' whitespace-only is set to Nothing so that EmitDefaultValue False keeps it out of the
            ' output. For example, Description = "" with AggregateCode = "A" yields a message
            ' containing AggregateCode but no Description member. A string member left out of this
            ' list is written even when it holds an empty string.
            If String.IsNullOrWhiteSpace(m_SubExposureDscr) Then
                m_SubExposureDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LimitDescription) Then
                m_LimitDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DeductibleDescription) Then
                m_DeductibleDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AggregateCode) Then
                m_AggregateCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ExternalCoverageIdentifier) Then
                m_ExternalCoverageIdentifier = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ExternalUnitIdentifier) Then
                m_ExternalUnitIdentifier = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CoverageLimitations) Then
                m_CoverageLimitations = Nothing
            End If
        End Sub

        '**********************************************************************************************************************
        ';OnSerializedMethod
        ' This method will be called after the serialization process has completed. This is the place to reset any
        ' properties that were set to default values in the OnSerializingMethod but were not intended to remain the default value.
        '**********************************************************************************************************************
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and turns every Nothing string back into String.Empty, so the
            ' object keeps non-Nothing strings after being sent. Whitespace is not restored: a
            ' Description of two spaces is an empty string once serialization finishes, and a
            ' field that was Nothing beforehand is now empty as well.
            If m_SubExposureDscr Is Nothing Then
                m_SubExposureDscr = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_LimitDescription Is Nothing Then
                m_LimitDescription = String.Empty
            End If
            If m_DeductibleDescription Is Nothing Then
                m_DeductibleDescription = String.Empty
            End If
            If m_AggregateCode Is Nothing Then
                m_AggregateCode = String.Empty
            End If
            If m_ExternalCoverageIdentifier Is Nothing Then
                m_ExternalCoverageIdentifier = String.Empty
            End If
            If m_ExternalUnitIdentifier Is Nothing Then
                m_ExternalUnitIdentifier = String.Empty
            End If
            If m_CoverageLimitations Is Nothing Then
                m_CoverageLimitations = String.Empty
            End If
        End Sub

        '**********************************************************************************************************************
        ';OnDeserializedMethod
        ' This method will be called after the de-serialization process has completed. This is the place to set any
        ' properties that are required but need to be initialized to default values if they are not set in the incoming
        ' SOAP message.
        '**********************************************************************************************************************
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Runs after reading. Strings absent from the message, including blanks the sender
            ' dropped in OnSerializingMethod, arrive as Nothing and are replaced with
            ' String.Empty, completing the round trip "  " to omitted to "". Decimal, Integer,
            ' Boolean and option members keep whatever the message supplied, or their defaults.
            If m_SubExposureDscr Is Nothing Then
                m_SubExposureDscr = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_LimitDescription Is Nothing Then
                m_LimitDescription = String.Empty
            End If
            If m_DeductibleDescription Is Nothing Then
                m_DeductibleDescription = String.Empty
            End If
            If m_AggregateCode Is Nothing Then
                m_AggregateCode = String.Empty
            End If
            If m_ExternalCoverageIdentifier Is Nothing Then
                m_ExternalCoverageIdentifier = String.Empty
            End If
            If m_ExternalUnitIdentifier Is Nothing Then
                m_ExternalUnitIdentifier = String.Empty
            End If
            If m_CoverageLimitations Is Nothing Then
                m_CoverageLimitations = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
