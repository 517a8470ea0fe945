' Carries one claim feature's data between tiers as a data contract: scalar ids and flags, child
' objects (Feature, Financials, ReportedBy, Personnel, Evaluation) that are created on first read,
' and several collections. Most setters go through the inherited SetFieldValue with the property
' name, while a handful assign their field directly. The Children property builds, once per
' instance, a set of named getter and setter pairs for six of the children, each reading through
' the public properties. Three serialization callbacks work around each write or read: blank
' sticky-note strings are set to Nothing before writing so EmitDefaultValue drops them, then
' turned back into empty strings after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims.Activity

Namespace Objects.Claims.Feature

    <DataContract(Name:="ClaimFeatureFeatureData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), KnownType(GetType(FeatureData))>
    <KnownType(GetType(ComboData2))>
    Partial Public Class FeatureData
        Inherits InsObject

        ''' <summary>
        ''' Holds another FeatureData; unlike the child objects below it has no lazy creation, so
        ''' Original returns Nothing until it is assigned.
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)> Protected m_Original As FeatureData
        <DataMember(Name:="Feature", EmitDefaultValue:=False)> Protected m_Feature As Feature
        <DataMember(Name:="Financials", EmitDefaultValue:=False)> Protected m_Financials As Financials
        ''' <summary>
        ''' The wire name ClaimConttrolStatusId and the column name claimcontrolstatus_id are
        ''' spelled differently; peers match on the DataMember Name, so that spelling must stay as
        ''' it is.
        ''' </summary>
        <DataField("claimcontrolstatus_id")> <DataMember(Name:="ClaimConttrolStatusId", EmitDefaultValue:=False)> Protected m_ClaimConttrolStatusId As ClaimFeatureStatus
        <DataField("claim_type_id")> <DataMember(Name:="ClaimTypeId", EmitDefaultValue:=False)> Protected m_ClaimTypeId As ClaimType
        ''' <summary>
        ''' Because EmitDefaultValue is False on every member in this class, a False flag, a 0 id or
        ''' a Nothing reference is not written at all, and reading it back yields the type default,
        ''' so a default value and an absent value look the same.
        ''' </summary>
        <DataField("claim_record_only")> <DataMember(Name:="ClaimRecordOnly", EmitDefaultValue:=False)> Protected m_ClaimRecordOnly As Boolean
        <DataMember(Name:="FromFNOL", EmitDefaultValue:=False)> Protected m_FromFNOL As Boolean
        <DataField("version_id")> <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
        <DataMember(Name:="InSuitChanged", EmitDefaultValue:=False)> Private m_InSuitChanged As Boolean
        <DataMember(Name:="RepresentedChanged", EmitDefaultValue:=False)> Private m_RepresentedChanged As Boolean
        ''' <summary>
        ''' The = False initializer runs only for constructed instances; a DataContract read skips
        ''' constructors and initializers, which for a Boolean still gives False.
        ''' </summary>
        <DataMember(Name:="NewFeature", EmitDefaultValue:=False)> Protected m_NewFeature As Boolean = False
        <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)> Protected m_ReportedBy As ReportedBy
        <DataMember(Name:="Personnel", EmitDefaultValue:=False)> Protected m_Personnel As PersonnelData
        <DataMember(Name:="Evaluation", EmitDefaultValue:=False)> Protected m_Evaluation As Evaluation
        <DataMember(Name:="NoteCount", EmitDefaultValue:=False)> Protected m_NoteCount As Integer
        <DataMember(Name:="StickyNotesCount", EmitDefaultValue:=False)> Protected m_StickyNotesCount As Integer
        ''' <summary>
        ''' New instances start with String.Empty, but a DataContract read bypasses this
        ''' initializer, so OnDeserializedMethod puts String.Empty back when the member was absent.
        ''' </summary>
        <DataMember(Name:="StickyNoteTitle", EmitDefaultValue:=False)> Private m_StickyNoteTitle As String = String.Empty
        <DataMember(Name:="StickyNoteText", EmitDefaultValue:=False)> Private m_StickyNoteText As String = String.Empty
        <DataMember(Name:="StickyNoteUrgent", EmitDefaultValue:=False)> Protected m_StickyNoteUrgent As Boolean
        <DataField("claimanttype_id")> <DataMember(Name:="ClaimantTypeId", EmitDefaultValue:=False)> Protected m_ClaimantTypeId As Integer
        ''' <summary>
        ''' Marked NonSerialized and given no DataMember, so neither serializer writes it; after any
        ''' read it is Nothing, and Children rebuilds it on first access.
        ''' </summary>
        <NonSerialized> Private m_Children As Children(Of FeatureData)
        <DataMember(Name:="TransactionsSaved", EmitDefaultValue:=False)> Protected m_TransactionsSaved As Boolean = False
        <DataMember(Name:="ClaimFormId", EmitDefaultValue:=False)> Protected m_ClaimFormId As Integer
        <DataMember(Name:="ShowExplanationOfBenefitsImport", EmitDefaultValue:=False)> Private m_ShowExplanationOfBenefitsImport As Boolean

        Public Property Original As FeatureData
            Get
                Return m_Original
            End Get
            Set(ByVal value As FeatureData)
                SetFieldValue(m_Original, value, "Original")
            End Set
        End Property

        Public Property Feature As Feature
            Get
                ' Lazy creation assigns the field directly instead of going through SetFieldValue,
                ' and it calls ResetIsChanged on the new object before returning it, so reading
                ' Feature on an empty instance yields a usable object without taking the setter
                ' path. Financials, ReportedBy, Personnel and Evaluation follow the same pattern.
                If (m_Feature Is Nothing) Then
                    m_Feature = New Feature
                    m_Feature.ResetIsChanged()
                End If
                Return m_Feature
            End Get
            Set(ByVal value As Feature)
                SetFieldValue(m_Feature, value, "Feature")
            End Set
        End Property

        <DataMember(Name:="Exposures", EmitDefaultValue:=False)>
        Protected m_Exposures As InsCollection(Of ClaimExposure)
        ''' <summary>
        ''' No lazy creation here, so both callers and the Exposures entry in Children can get
        ''' Nothing, unlike FeatureDefaults.
        ''' </summary>
        Public Property Exposures As InsCollection(Of ClaimExposure)
            Get
                Return m_Exposures
            End Get
            Set(ByVal value As InsCollection(Of ClaimExposure))
                SetFieldValue(m_Exposures, value, "Exposures")
            End Set
        End Property

        Public Property Financials As Financials
            Get
                If (m_Financials Is Nothing) Then
                    m_Financials = New Financials
                    m_Financials.ResetIsChanged()
                End If
                Return m_Financials
            End Get
            Set(ByVal value As Financials)
                SetFieldValue(m_Financials, value, "Financials")
            End Set
        End Property

        Public Property ClaimConttrolStatusId As ClaimFeatureStatus
            Get
                Return m_ClaimConttrolStatusId
            End Get
            Set(ByVal value As ClaimFeatureStatus)
                SetFieldValue(m_ClaimConttrolStatusId, value, "ClaimConttrolStatusId")
            End Set
        End Property

        Public Property ClaimTypeId As ClaimType
            Get
                Return m_ClaimTypeId
            End Get
            Set(ByVal value As ClaimType)
                SetFieldValue(m_ClaimTypeId, value, "ClaimTypeId")
            End Set
        End Property

        Public Property ClaimRecordOnly As Boolean
            Get
                Return m_ClaimRecordOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ClaimRecordOnly, value, "ClaimRecordOnly")
            End Set
        End Property

        Public Property FromFNOL As Boolean
            Get
                Return m_FromFNOL
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_FromFNOL, value, "FromFNOL")
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId")
            End Set
        End Property

        ''' <summary>
        ''' InSuitChanged and RepresentedChanged assign their fields directly and skip
        ''' SetFieldValue, unlike most properties of this class.
        ''' </summary>
        Public Property InSuitChanged As Boolean
            Get
                Return m_InSuitChanged
            End Get
            Set(ByVal value As Boolean)
                m_InSuitChanged = value
            End Set
        End Property

        Public Property RepresentedChanged As Boolean
            Get
                Return m_RepresentedChanged
            End Get
            Set(ByVal value As Boolean)
                m_RepresentedChanged = value
            End Set
        End Property

        Public Property NewFeature As Boolean
            Get
                Return m_NewFeature
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_NewFeature, value, "NewFeature")
            End Set
        End Property

        <DataMember(Name:="FeatureDefaults", EmitDefaultValue:=False)>
        Protected m_FeatureDefaults As InsCollection(Of ComboData2)
        Public Property FeatureDefaults As InsCollection(Of ComboData2)
            Get
                ' Created lazily like the child objects, but without a ResetIsChanged call; the
                ' new empty collection is stored straight into the field.
                If (m_FeatureDefaults Is Nothing) Then
                    m_FeatureDefaults = New InsCollection(Of ComboData2)
                End If
                Return m_FeatureDefaults
            End Get
            Set(ByVal value As InsCollection(Of ComboData2))
                SetFieldValue(m_FeatureDefaults, value, "FeatureDefaults")
            End Set
        End Property

        Public Property ReportedBy As ReportedBy
            Get
                If (m_ReportedBy Is Nothing) Then
                    m_ReportedBy = New ReportedBy
                    m_ReportedBy.ResetIsChanged()
                End If
                Return m_ReportedBy
            End Get
            Set(ByVal value As ReportedBy)
                SetFieldValue(m_ReportedBy, value, "ReportedBy")
            End Set
        End Property

        Public Property Personnel As PersonnelData
            Get
                If (m_Personnel Is Nothing) Then
                    m_Personnel = New PersonnelData
                    m_Personnel.ResetIsChanged()
                End If
                Return m_Personnel
            End Get
            Set(ByVal value As PersonnelData)
                SetFieldValue(m_Personnel, value, "Personnel")
            End Set
        End Property

        Public Property Evaluation As Evaluation
            Get
                If (m_Evaluation Is Nothing) Then
                    m_Evaluation = New Evaluation
                    m_Evaluation.ResetIsChanged()
                End If
                Return m_Evaluation
            End Get
            Set(ByVal value As Evaluation)
                SetFieldValue(m_Evaluation, value, "Evaluation")
            End Set
        End Property

        Public Property NoteCount As Integer
            Get
                Return m_NoteCount
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NoteCount, value, "NoteCount")
            End Set
        End Property

        Public Property StickyNotesCount As Integer
            Get
                Return m_StickyNotesCount
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StickyNotesCount, value, "StickyNotesCount")
            End Set
        End Property

        ''' <summary>
        ''' The direct assignment accepts Nothing; a Nothing or whitespace title is left out when
        ''' written and comes back as String.Empty, so "  " becomes "".
        ''' </summary>
        Public Property StickyNoteTitle As String
            Get
                Return m_StickyNoteTitle
            End Get
            Set(ByVal value As String)
                m_StickyNoteTitle = value
            End Set
        End Property

        Public Property StickyNoteText As String
            Get
                Return m_StickyNoteText
            End Get
            Set(ByVal value As String)
                m_StickyNoteText = value
            End Set
        End Property

        Public Property StickyNoteUrgent As Boolean
            Get
                Return m_StickyNoteUrgent
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_StickyNoteUrgent, value, "StickyNoteUrgent")
            End Set
        End Property

        Public Property ClaimantTypeId As Integer
            Get
                Return m_ClaimantTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantTypeId, value, "ClaimantTypeId")
            End Set
        End Property

        <DataMember(Name:="Activities", EmitDefaultValue:=False)>
        Protected m_Activities As InsCollection(Of FeatureActivity)
        ''' <summary>
        ''' Activities, the three benefit and negotiation collections and
        ''' ShowExplanationOfBenefitsImport also assign directly and have no lazy creation, so each
        ''' may return Nothing.
        ''' </summary>
        Public Property Activities As InsCollection(Of FeatureActivity)
            Get
                Return m_Activities
            End Get
            Set(ByVal value As InsCollection(Of FeatureActivity))
                m_Activities = value
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built on first use and cached in m_Children; it is constructed from
                ' MyBase.Children and then given six named entries.
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of FeatureData)(MyBase.Children)
                    ' Each entry pairs a name with getter and setter lambdas that go through the
                    ' public properties. Reading an entry therefore triggers lazy creation for
                    ' Feature, Financials, FeatureDefaults, ReportedBy and Personnel, while
                    ' Exposures can yield Nothing. Evaluation, Original, Activities and the other
                    ' collections have no entry.
                    m_Children.Add(Of Feature)("Feature", Function(x) x.Feature, Sub(x, y) x.Feature = y)
                    m_Children.Add(Of InsCollection(Of ClaimExposure))("Exposures", Function(x) x.Exposures, Sub(x, y) x.Exposures = y)
                    m_Children.Add(Of Financials)("Financials", Function(x) x.Financials, Sub(x, y) x.Financials = y)
                    m_Children.Add(Of InsCollection(Of ComboData2))("FeatureDefaults", Function(x) x.FeatureDefaults, Sub(x, y) x.FeatureDefaults = y)
                    m_Children.Add(Of ReportedBy)("ReportedBy", Function(x) x.ReportedBy, Sub(x, y) x.ReportedBy = y)
                    m_Children.Add(Of PersonnelData)("Personnel", Function(x) x.Personnel, Sub(x, y) x.Personnel = y)
                End If
                Return m_Children
            End Get
        End Property

        Public Property TransactionsSaved As Boolean
            Get
                Return m_TransactionsSaved
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_TransactionsSaved, value, "TransactionsSaved")
            End Set
        End Property

        <DataMember(Name:="ExplanationOfBenefitsCollection", EmitDefaultValue:=False)>
        Protected m_ExplanationOfBenefitsCollection As InsCollection(Of ExplanationOfBenefits)
        Public Property ExplanationOfBenefitsCollection As InsCollection(Of ExplanationOfBenefits)
            Get
                Return m_ExplanationOfBenefitsCollection
            End Get
            Set(ByVal value As InsCollection(Of ExplanationOfBenefits))
                m_ExplanationOfBenefitsCollection = value
            End Set
        End Property

        <DataMember(Name:="NegotiaitonCollection", EmitDefaultValue:=False)>
        Protected m_NegotiationCollection As InsCollection(Of ClaimNegotiation)
        ''' <summary>
        ''' The property and the DataMember are spelled NegotiaitonCollection while the field is
        ''' m_NegotiationCollection; only the DataMember Name goes on the wire.
        ''' </summary>
        Public Property NegotiaitonCollection As InsCollection(Of ClaimNegotiation)
            Get
                Return m_NegotiationCollection
            End Get
            Set(ByVal value As InsCollection(Of ClaimNegotiation))
                m_NegotiationCollection = value
            End Set
        End Property

        <DataMember(Name:="PIPNegotiationCollection", EmitDefaultValue:=False)>
        Protected m_PIPNegotiationCollection As InsCollection(Of ClaimPIPNegotiation)
        Public Property PIPNegotiationCollection As InsCollection(Of ClaimPIPNegotiation)
            Get
                Return m_PIPNegotiationCollection
            End Get
            Set(ByVal value As InsCollection(Of ClaimPIPNegotiation))
                m_PIPNegotiationCollection = value
            End Set
        End Property

        Public Property ClaimFormId As Integer
            Get
                Return m_ClaimFormId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFormId, value, "ClaimFormId")
            End Set
        End Property

        Public Property ShowExplanationOfBenefitsImport As Boolean
            Get
                Return m_ShowExplanationOfBenefitsImport
            End Get
            Set(ByVal value As Boolean)
                m_ShowExplanationOfBenefitsImport = value
            End Set
        End Property

        ''' <summary>
        ''' Called when we serialize this class is putting data on the wire.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' IsNullOrWhiteSpace catches Nothing, "" and blanks such as "  "; setting these to
            ' Nothing makes EmitDefaultValue False leave the member out of the written data.
            If (String.IsNullOrWhiteSpace(m_StickyNoteTitle)) Then m_StickyNoteTitle = Nothing
            If (String.IsNullOrWhiteSpace(m_StickyNoteText)) Then m_StickyNoteText = Nothing

        End Sub

        ''' <summary>
        ''' Called after this class has been serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Runs after writing and restores String.Empty for any string set to Nothing in
            ' OnSerializingMethod, so the live object does not keep holding Nothing; a title of "
            ' " ends up as "" rather than its earlier value.
            If (m_StickyNoteTitle Is Nothing) Then m_StickyNoteTitle = String.Empty
            If (m_StickyNoteText Is Nothing) Then m_StickyNoteText = String.Empty

        End Sub

        ''' <summary>
        ''' Called after this class has been deserialized.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' A DataContract read skips field initializers and leaves an omitted member as
            ' Nothing, so both strings are reset to String.Empty to match a newly constructed
            ' instance.
            If (m_StickyNoteTitle Is Nothing) Then m_StickyNoteTitle = String.Empty
            If (m_StickyNoteText Is Nothing) Then m_StickyNoteText = String.Empty

        End Sub

    End Class


End Namespace
