' Holds the coverage, deductible, limit, litigation and reporting values shared by claim feature
' objects. Each field is mapped to a DataField column and a DataMember wire name, and every
' property writes through the inherited SetFieldValue. The serialization callbacks form a pair
' around each transfer. Before writing, blank strings in eight text fields become Nothing and an
' empty ReportedDate is set to its nothing state, so EmitDefaultValue leaves those members out.
' After writing, and after reading, the same fields are turned back to empty strings and an empty
' date, so code holding the object sees empty values rather than Nothing. Any new nullable text
' field has to be added to all three callbacks to get the same treatment.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports System.Xml.Serialization

Namespace Objects.Claims.Feature
    ''' <summary>
    ''' No Name is given, so the contract name is the class name. Unlike EvaluationPayeeLink, this
    ''' class inherits InsObject and carries no DataTable attribute.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class FeatureBase
        Inherits InsObject

#Region " Class Members "

        ''' <summary>
        ''' Integer, Boolean and Decimal fields at 0, False or 0D are omitted when serialized
        ''' because of EmitDefaultValue False, and a reader leaves them at those same defaults.
        ''' </summary>
        <DataField("claimexposure_id")>
        <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)>
        Protected m_ClaimExposureId As Integer

        <DataField("claimsubexposure_num")>
        <DataMember(Name:="ClaimSubExposureNum", EmitDefaultValue:=False)>
        Protected m_ClaimSubExposureNum As Integer

        <DataField("claimcoverage_num")>
        <DataMember(Name:="ClaimCoverageNum", EmitDefaultValue:=False)>
        Protected m_ClaimCoverageNum As Integer

        <DataField("claimsubcoverage_num")>
        <DataMember(Name:="ClaimSubCoverageNum", EmitDefaultValue:=False)>
        Protected m_ClaimSubCoverageNum As Integer

        <DataField("claimoffice_id")>
        <DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)>
        Protected m_ClaimOfficeId As Integer

        <DataField("deductible_waived")>
        <DataMember(Name:="DeductibleWaived", EmitDefaultValue:=False)>
        Protected m_DeductibleWaived As Boolean

        <DataField("deductible_amount")>
        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)>
        Protected m_DeductibleAmount As Decimal

        <DataField("perperson_limit")>
        <DataMember(Name:="PerPersonLimit", EmitDefaultValue:=False)>
        Protected m_PerPersonLimit As String

        <DataField("peroccur_limit")>
        <DataMember(Name:="PerOccurLimit", EmitDefaultValue:=False)>
        Protected m_PerOccurLimit As String

        <DataField("deductible")>
        <DataMember(Name:="Deductible", EmitDefaultValue:=False)>
        Protected m_Deductible As String

        <DataField("exposure_dscr")>
        <DataMember(Name:="ExposureDescription", EmitDefaultValue:=False)>
        Protected m_ExposureDescription As String

        <DataField("subexposure_dscr")>
        <DataMember(Name:="SubExposureDescription", EmitDefaultValue:=False)>
        Protected m_SubExposureDescription As String

        <DataField("coverage_dscr")>
        <DataMember(Name:="CoverageDescription", EmitDefaultValue:=False)>
        Protected m_CoverageDescription As String

        ''' <summary>
        ''' Only this text field starts as an empty string; the others start as Nothing.
        ''' Serialization callbacks treat it like the rest, so after any round trip it is ""
        ''' whatever its initial value.
        ''' </summary>
        <DataField("subcoverage_dscr")>
        <DataMember(Name:="SubCoverageDescription", EmitDefaultValue:=False)>
        Protected m_SubCoverageDescription As String = ""

        ''' <summary>
        ''' The property is named Represented, but it maps to the in_litigation column.
        ''' RepresentedYesNoId below maps to in_litigation_yesno_id in the same way.
        ''' </summary>
        <DataField("in_litigation")>
        <DataMember(Name:="Represented", EmitDefaultValue:=False)>
        Protected m_Represented As Boolean

        <DataField("in_litigation_yesno_id")>
        <DataMember(Name:="RepresentedYesNoId", EmitDefaultValue:=False)>
        Protected m_RepresentedYesNoId As Integer

        <DataField("in_suit")>
        <DataMember(Name:="InSuit", EmitDefaultValue:=False)>
        Protected m_InSuit As Boolean

        <DataField("record_only")>
        <DataMember(Name:="RecordOnly", EmitDefaultValue:=False)>
        Protected m_RecordOnly As Boolean

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        ''' <summary>
        ''' Has no initializer, unlike StatuteOfLimitations. It is the only date field whose empty
        ''' and nothing states are switched by the serialization callbacks.
        ''' </summary>
        <DataField("reported_date")>
        <DataMember(Name:="ReportedDate", EmitDefaultValue:=False)>
        Protected m_ReportedDate As InsDateTime

        <DataField("claimreportedby_id")>
        <DataMember(Name:="ClaimReportedById", EmitDefaultValue:=False)>
        Protected m_ClaimReportedById As Integer

        <DataField("claimreportedbymethod_id")>
        <DataMember(Name:="ClaimReportedByMethodId", EmitDefaultValue:=False)>
        Protected m_ClaimReportedByMethodId As Integer

        <DataField("claimfinancials_num")>
        <DataMember(Name:="ClaimFinancialsNum", EmitDefaultValue:=False)>
        Protected m_ClaimFinancialsNum As Integer

        ''' <summary>
        ''' These three fields, like displayname elsewhere, pass True as the second DataField
        ''' argument, which the other fields here do not.
        ''' </summary>
        <DataField("coveragecode_id", True)>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer

        <DataField("coveragecode", True)>
        <DataMember(Name:="CoverageCode", EmitDefaultValue:=False)>
        Protected m_CoverageCode As String

        <DataField("subcoveragecode_id", True)>
        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)>
        Protected m_SubCoverageCodeId As Integer

        <DataField("coverage_limitations")>
        <DataMember(Name:="CoverageLimitations", EmitDefaultValue:=False)>
        Protected m_CoverageLimitations As String

        ''' <summary>
        ''' Starts from a constructed InsDateTime rather than Nothing. The callbacks never alter
        ''' this field or AttorneyInvolvedDate, so both are written exactly as they stand.
        ''' </summary>
        <DataField("statute_of_limitations_date")>
        <DataMember(Name:="StatuteOfLimitations", EmitDefaultValue:=False)>
        Protected m_StatuteOfLimitations As New InsDateTime("1/1/1800")

        <DataField("attorney_involved_date")>
        <DataMember(Name:="AttorneyInvolvedDate", EmitDefaultValue:=False)>
        Protected m_AttorneyInvolvedDate As InsDateTime

#End Region

#Region " Constructors & Destructors "

#End Region

#Region " Public Properties "

        Public Property ClaimExposureId() As Integer
            Get
                Return m_ClaimExposureId
            End Get
            Set
                ' Every setter in this region follows one shape: the field, the new value, the
                ' property name as a string and True are passed to SetFieldValue. A misspelled
                ' name string would go unchecked by the compiler.
                Me.SetFieldValue(m_ClaimExposureId, Value, "ClaimExposureId", True)
            End Set
        End Property

        Public Property ClaimSubExposureNum() As Integer
            Get
                Return m_ClaimSubExposureNum
            End Get
            Set
                Me.SetFieldValue(m_ClaimSubExposureNum, Value, "ClaimSubExposureNum", True)
            End Set
        End Property

        Public Property ClaimCoverageNum() As Integer
            Get
                Return m_ClaimCoverageNum
            End Get
            Set
                Me.SetFieldValue(m_ClaimCoverageNum, Value, "ClaimCoverageNum", True)
            End Set
        End Property

        Public Property ClaimSubCoverageNum() As Integer
            Get
                Return m_ClaimSubCoverageNum
            End Get
            Set
                Me.SetFieldValue(m_ClaimSubCoverageNum, Value, "ClaimSubCoverageNum", True)
            End Set
        End Property

        Public Property ClaimOfficeId() As Integer
            Get
                Return m_ClaimOfficeId
            End Get
            Set
                Me.SetFieldValue(m_ClaimOfficeId, Value, "ClaimOfficeId", True)
            End Set
        End Property

        Public Property DeductibleWaived() As Boolean
            Get
                Return m_DeductibleWaived
            End Get
            Set
                Me.SetFieldValue(m_DeductibleWaived, Value, "DeductibleWaived", True)
            End Set
        End Property

        Public Property DeductibleAmount() As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set
                Me.SetFieldValue(m_DeductibleAmount, Value, "DeductibleAmount", True)
            End Set
        End Property

        Public Property PerPersonLimit() As String
            Get
                Return m_PerPersonLimit
            End Get
            Set
                Me.SetFieldValue(m_PerPersonLimit, Value, "PerPersonLimit", True)
            End Set
        End Property

        Public Property PerOccurLimit() As String
            Get
                Return m_PerOccurLimit
            End Get
            Set
                Me.SetFieldValue(m_PerOccurLimit, Value, "PerOccurLimit", True)
            End Set
        End Property

        Public Property Deductible() As String
            Get
                Return m_Deductible
            End Get
            Set
                Me.SetFieldValue(m_Deductible, Value, "Deductible", True)
            End Set
        End Property

        Public Property ExposureDescription() As String
            Get
                Return m_ExposureDescription
            End Get
            Set
                Me.SetFieldValue(m_ExposureDescription, Value, "ExposureDescription", True)
            End Set
        End Property

        Public Property SubExposureDescription() As String
            Get
                Return m_SubExposureDescription
            End Get
            Set
                Me.SetFieldValue(m_SubExposureDescription, Value, "SubExposureDescription", True)
            End Set
        End Property

        Public Property CoverageDescription() As String
            Get
                Return m_CoverageDescription
            End Get
            Set
                Me.SetFieldValue(m_CoverageDescription, Value, "CoverageDescription", True)
            End Set
        End Property

        Public Property SubCoverageDescription() As String
            Get
                Return m_SubCoverageDescription
            End Get
            Set
                Me.SetFieldValue(m_SubCoverageDescription, Value, "SubCoverageDescription", True)
            End Set
        End Property

        Public Property Represented() As Boolean
            Get
                Return m_Represented
            End Get
            Set
                Me.SetFieldValue(m_Represented, Value, "Represented", True)
            End Set
        End Property

        Public Property RepresentedYesNoId() As Integer
            Get
                Return m_RepresentedYesNoId
            End Get
            Set
                Me.SetFieldValue(m_RepresentedYesNoId, Value, "RepresentedYesNoId", True)
            End Set
        End Property

        Public Property InSuit() As Boolean
            Get
                Return m_InSuit
            End Get
            Set
                Me.SetFieldValue(m_InSuit, Value, "InSuit", True)
            End Set
        End Property

        Public Property RecordOnly() As Boolean
            Get
                Return m_RecordOnly
            End Get
            Set
                Me.SetFieldValue(m_RecordOnly, Value, "RecordOnly", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set
                Me.SetFieldValue(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

        Public Property ReportedDate() As InsDateTime
            Get
                Return m_ReportedDate
            End Get
            Set
                Me.SetFieldValue(m_ReportedDate, Value, "ReportedDate", True)
            End Set
        End Property

        Public Property ClaimReportedById() As Integer
            Get
                Return m_ClaimReportedById
            End Get
            Set
                Me.SetFieldValue(m_ClaimReportedById, Value, "ClaimReportedById", True)
            End Set
        End Property

        Public Property ClaimReportedByMethodId() As Integer
            Get
                Return m_ClaimReportedByMethodId
            End Get
            Set
                Me.SetFieldValue(m_ClaimReportedByMethodId, Value, "ClaimReportedByMethodId", True)
            End Set
        End Property

        Public Property ClaimFinancialsNum() As Integer
            Get
                Return m_ClaimFinancialsNum
            End Get
            Set
                Me.SetFieldValue(m_ClaimFinancialsNum, Value, "ClaimFinancialsNum", True)
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set
                Me.SetFieldValue(m_CoverageCodeId, Value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property CoverageCode() As String
            Get
                Return m_CoverageCode
            End Get
            Set
                Me.SetFieldValue(m_CoverageCode, Value, "CoverageCode", True)
            End Set
        End Property

        Public Property SubCoverageCodeId() As Integer
            Get
                Return m_SubCoverageCodeId
            End Get
            Set
                Me.SetFieldValue(m_SubCoverageCodeId, Value, "SubCoverageCodeId", True)
            End Set
        End Property

        Public Property CoverageLimitations() As String
            Get
                Return m_CoverageLimitations
            End Get
            Set
                Me.SetFieldValue(m_CoverageLimitations, Value, "CoverageLimitations", True)
            End Set
        End Property

        Public Property StatuteOfLimitations() As InsDateTime
            Get
                Return m_StatuteOfLimitations
            End Get
            Set
                Me.SetFieldValue(m_StatuteOfLimitations, Value, "StatuteOfLimitations", True)
            End Set
        End Property

        Public Property AttorneyInvolvedDate() As InsDateTime
            Get
                Return m_AttorneyInvolvedDate
            End Get
            Set
                Me.SetFieldValue(m_AttorneyInvolvedDate, Value, "AttorneyInvolvedDate", True)
            End Set
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' IsNullOrWhiteSpace catches Nothing, "" and strings of only spaces alike, so each of
        ''' those is written as an absent member. For example, a Deductible of " " becomes Nothing
        ''' here, is omitted from the output, and becomes "" after writing, so the sender's own
        ''' object loses its spaces too.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            'Make sure to convert the Nullable strings from EMPTY STRING to Nothing so we will not save
            'this to the database
            If String.IsNullOrWhiteSpace(m_PerPersonLimit) Then m_PerPersonLimit = Nothing
            ' The same blank-to-Nothing step is repeated for each nullable text field; a field
            ' missing from this list would be emitted as an empty string instead of being left
            ' out.
            If String.IsNullOrWhiteSpace(m_PerOccurLimit) Then m_PerOccurLimit = Nothing
            If String.IsNullOrWhiteSpace(m_Deductible) Then m_Deductible = Nothing
            If String.IsNullOrWhiteSpace(m_ExposureDescription) Then m_ExposureDescription = Nothing
            If String.IsNullOrWhiteSpace(m_SubExposureDescription) Then m_SubExposureDescription = Nothing
            If String.IsNullOrWhiteSpace(m_CoverageDescription) Then m_CoverageDescription = Nothing
            If String.IsNullOrWhiteSpace(m_SubCoverageDescription) Then m_SubCoverageDescription = Nothing
            If String.IsNullOrWhiteSpace(m_CoverageLimitations) Then m_CoverageLimitations = Nothing

            'convert the Nullable date of date empty to nothing
            If m_ReportedDate.IsEmpty() Then m_ReportedDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' This runs on the sending object after it has been written and restores the state
        ''' OnSerializingMethod removed. Any field set to Nothing before writing is back to "" here,
        ''' and a nothing ReportedDate is back to empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            'make sure to convert the Nullable strings back to EMPTY STRING so that in the client
            'we think the values are EMPTY STRING
            If m_PerPersonLimit Is Nothing Then m_PerPersonLimit = String.Empty
            ' Only a Nothing value is replaced here, so a non-blank string such as "500" passes
            ' through unchanged on both sides of the write.
            If m_PerOccurLimit Is Nothing Then m_PerOccurLimit = String.Empty
            If m_Deductible Is Nothing Then m_Deductible = String.Empty
            If m_ExposureDescription Is Nothing Then m_ExposureDescription = String.Empty
            If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
            If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
            If m_SubCoverageDescription Is Nothing Then m_SubCoverageDescription = String.Empty
            If m_CoverageLimitations Is Nothing Then m_CoverageLimitations = String.Empty

            ' This undoes the date step from OnSerializingMethod by checking for the nothing state
            ' and restoring the empty one.
            If m_ReportedDate.IsNothing() Then m_ReportedDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' On the receiving side, a member that was left out because it was Nothing arrives as
        ''' Nothing in its field. These lines turn it back into "" so both ends hold the same
        ''' values. This also applies to SubCoverageDescription, whose "" initializer cannot be
        ''' counted on after reading.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            'make sure to convert the Nullable strings back to EMPTY STRING so that in the client
            'we think the values are EMPTY STRING
            If m_PerPersonLimit Is Nothing Then m_PerPersonLimit = String.Empty
            ' The list matches those in the two callbacks above field for field; keeping all three
            ' lists in step is what makes a blank value read back as "".
            If m_PerOccurLimit Is Nothing Then m_PerOccurLimit = String.Empty
            If m_Deductible Is Nothing Then m_Deductible = String.Empty
            If m_ExposureDescription Is Nothing Then m_ExposureDescription = String.Empty
            If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
            If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
            If m_SubCoverageDescription Is Nothing Then m_SubCoverageDescription = String.Empty
            If m_CoverageLimitations Is Nothing Then m_CoverageLimitations = String.Empty

            ' ReportedDate gets the same treatment as on the sending side, so a date sent in its
            ' nothing state is held as empty after reading.
            If m_ReportedDate.IsNothing() Then m_ReportedDate.SetToEmpty()

        End Sub

#End Region

    End Class
End Namespace
