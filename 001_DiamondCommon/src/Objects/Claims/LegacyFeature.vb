' Holds the data for one claim feature as a data-contract object. It carries identifiers, coverage
' and deductible values, first-reserve and first-payment markers, status flags, dates, and nested
' objects for financials, open and close activities, personnel, the reporter, the user and a list
' of transactions. Each property reads and writes a protected backing field with no checks. The
' DataMember attributes on those fields, not the properties, decide what the
' DataContractSerializer writes. Most members set EmitDefaultValue to False, so zero numbers,
' False flags, default dates and Nothing references are left out of the serialized form and come
' back as their type defaults. The getters for Financials, Transactions, OpenActivity,
' CloseActivity, Personnel and ReportedBy create an empty object the first time they find their
' field Nothing, so reading any of them also makes that member appear in the next serialized
' output.
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims

    ''' <summary>
    ''' The class carries both Serializable and DataContract. The DataContractSerializer goes by the
    ''' DataContract and its DataMember fields. A formatter that honours Serializable takes every
    ''' field instead, including the one field here that has no DataMember. The
    ''' DataContractSerializer does not run field initializers when it builds an object, so the
    ''' String.Empty and New Date() starting values below hold only for instances made with New.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="LegacyFeature", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyFeature

#Region " Member Variables "
        ''' <summary>
        ''' With EmitDefaultValue False, a FeatureNum of 0 is left out of the output and reads back
        ''' as 0, so an unset number and a zero number cannot be told apart.
        ''' </summary>
        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> Protected m_FeatureNum As Int32
        ''' <summary>
        ''' This member and the next two have no EmitDefaultValue setting, so they are always
        ''' written. For example, a ClaimExposureId of 0 still appears as an element holding 0.
        ''' </summary>
        <DataMember(Name:="ClaimExposureId")> Protected m_ClaimExposureId As Int32
        ''' <summary>
        ''' The field starts as String.Empty for objects built with New and is always written. After
        ''' DataContractSerializer deserialization, a missing element leaves it Nothing rather than
        ''' empty, because the initializer does not run.
        ''' </summary>
        <DataMember(Name:="SubExposureDscr")> Protected m_SubExposureDscr As String = String.Empty
        <DataMember(Name:="CoverageCodeId")> Protected m_CoverageCodeId As Int32
        ''' <summary>
        ''' The field stays Nothing, and is omitted from output, only until something reads
        ''' Financials. The getter fills it on first read.
        ''' </summary>
        <DataMember(Name:="LegacyFinancials", EmitDefaultValue:=False)> Protected m_Financials As LegacyFinancials
        ''' <summary>
        ''' Unlike the other reference members, this list has no EmitDefaultValue False, so a
        ''' Nothing list is still written as a nil element rather than being left out.
        ''' </summary>
        <DataMember(Name:="Transactions")> Protected m_Transactions As List(Of LegacyTransaction)
        ''' <summary>
        ''' OpenActivity and CloseActivity share the LegacyActivity type but are separate fields.
        ''' Each is created lazily by its own getter, so reading one does not create the other.
        ''' </summary>
        <DataMember(Name:="OpenActivity", EmitDefaultValue:=False)> Protected m_OpenActivity As LegacyActivity
        <DataMember(Name:="CloseActivity", EmitDefaultValue:=False)> Protected m_CloseActivity As LegacyActivity
        ''' <summary>
        ''' The deductible flag fields and DeductibleAmount are independent. Nothing here stops both
        ''' Applied and Waived from being True, or ties the amount to either flag.
        ''' </summary>
        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)> Protected m_SubCoverageCodeId As Int32
        <DataMember(Name:="DeductibleApplied", EmitDefaultValue:=False)> Protected m_DeductibleApplied As Boolean
        <DataMember(Name:="DeductibleWaived", EmitDefaultValue:=False)> Protected m_DeductibleWaived As Boolean
        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)> Protected m_DeductibleAmount As Decimal
        ''' <summary>
        ''' The Set flags and the Num, amount and date fields for the first indemnity reserve and
        ''' payment are stored separately. The class keeps no rule between them, so a Num can be
        ''' present while its Set flag is False.
        ''' </summary>
        <DataMember(Name:="FirstIndemnityReserveSet", EmitDefaultValue:=False)> Protected m_FirstIndemnityReserveSet As Boolean
        <DataMember(Name:="FirstIndemnityReserveNum", EmitDefaultValue:=False)> Protected m_FirstIndemnityReserveNum As Integer
        <DataMember(Name:="FirstIndemnityReserve", EmitDefaultValue:=False)> Protected m_FirstIndemnityReserve As Decimal
        <DataMember(Name:="FirstIndemnityReserveDate", EmitDefaultValue:=False)> Protected m_FirstIndemnityReserveDate As Date
        <DataMember(Name:="FirstIndemnityPaymentSet", EmitDefaultValue:=False)> Protected m_FirstIndemnityPaymentSet As Boolean
        <DataMember(Name:="FirstIndemnityPaymentNum", EmitDefaultValue:=False)> Protected m_FirstIndemnityPaymentNum As Integer
        ''' <summary>
        ''' The limit and deductible texts are strings, not numbers, and the class does no parsing.
        ''' An empty string is not the default for String, so with EmitDefaultValue False an empty
        ''' value is still written. Only Nothing is left out.
        ''' </summary>
        <DataMember(Name:="PerPersonLimit", EmitDefaultValue:=False)> Protected m_PerPersonLimit As String = String.Empty
        <DataMember(Name:="PerOccurLimit", EmitDefaultValue:=False)> Protected m_PerOccurLimit As String = String.Empty
        <DataMember(Name:="Deductible", EmitDefaultValue:=False)> Protected m_Deductible As String = String.Empty
        <DataMember(Name:="Represented", EmitDefaultValue:=False)> Protected m_Represented As Boolean
        <DataMember(Name:="InSuit", EmitDefaultValue:=False)> Protected m_InSuit As Boolean
        <DataMember(Name:="WaiveIsoReporting", EmitDefaultValue:=False)> Protected m_WaiveIsoReporting As Boolean
        ''' <summary>
        ''' This field has no DataMember, so the DataContractSerializer neither writes nor reads it.
        ''' After such a round trip it is always False, whatever the sender had set.
        ''' </summary>
        Protected m_MakeLitigationReserveChanges As Boolean
        <DataMember(Name:="InSalvage", EmitDefaultValue:=False)> Protected m_InSalvage As Boolean
        <DataMember(Name:="InSubro", EmitDefaultValue:=False)> Protected m_InSubro As Boolean
        <DataMember(Name:="ZeroTort", EmitDefaultValue:=False)> Protected m_ZeroTort As Boolean
        <DataMember(Name:="RecordOnly", EmitDefaultValue:=False)> Protected m_RecordOnly As Boolean
        <DataMember(Name:="User", EmitDefaultValue:=False)> protected m_User As LegacyUser
        ''' <summary>
        ''' The field is typed as the ClaimFeatureStatus enum despite its Id name. The enum member
        ''' whose value is 0 counts as the default, so that status is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureStatusId", EmitDefaultValue:=False)> protected m_ClaimFeatureStatusId As ClaimFeatureStatus
        ''' <summary>
        ''' Unset Date fields hold Date.MinValue, which EmitDefaultValue False omits. A receiver
        ''' therefore sees Date.MinValue for any date that was never set.
        ''' </summary>
        <DataMember(Name:="ReportedDate", EmitDefaultValue:=False)> protected m_ReportedDate As Date
        <DataMember(Name:="TortId", EmitDefaultValue:=False)> protected m_TortId As Int32
        <DataMember(Name:="Reopened", EmitDefaultValue:=False)> protected m_Reopened As Boolean
        <DataMember(Name:="ReopenedDate", EmitDefaultValue:=False)> protected m_ReopenedDate As Date
        <DataMember(Name:="CoverageLimitations", EmitDefaultValue:=False)> Protected m_CoverageLimitations As String = String.Empty
        ''' <summary>
        ''' New Date() is the same as the default Date, so this member is left out of the output
        ''' until a real date is assigned.
        ''' </summary>
        <DataMember(Name:="StatuteOfLimitations", EmitDefaultValue:=False)> Protected m_StatuteOfLimitations As Date = New Date()
        <DataMember(Name:="CorvelApprovedAmount", EmitDefaultValue:=False)> Protected m_CorvelApprovedAmount As Decimal
        <DataMember(Name:="ExcludeFromMedicalReporting", EmitDefaultValue:=False)> Protected m_ExcludeFromMedicalReporting As Boolean
        <DataMember(Name:="AttorneyInvolvedDate", EmitDefaultValue:=False)> Protected m_AttorneyInvolvedDate As Date
        <DataMember(Name:="CoverageIncludeInMedical", EmitDefaultValue:=False)> Protected m_CoverageIncludeInMedical As Boolean
        <DataMember(Name:="HasMitchellMedical", EmitDefaultValue:=False)> Protected m_HasMitchellMedical As Boolean
        ''' <summary>
        ''' Personnel and ReportedBy are filled lazily by their getters like Financials. The
        ''' protected fields can still be Nothing when a derived class reads them directly.
        ''' </summary>
        <DataMember(Name:="Personnel", EmitDefaultValue:=False)> Protected m_Personnel As LegacyClaimPersonnelData
        <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)> Protected m_ReportedBy As LegacyReportedBy
#End Region

#Region " Properties "
        Public Property FeatureNum As Int32
            Get
                Return m_FeatureNum
            End Get
            Set(value As Int32)
                m_FeatureNum = value
            End Set
        End Property

        Public Property ClaimExposureId As Int32
            Get
                Return m_ClaimExposureId
            End Get
            Set(value As Int32)
                m_ClaimExposureId = value
            End Set
        End Property

        Public Property SubExposureDscr As String
            Get
                Return m_SubExposureDscr
            End Get
            Set(value As String)
                m_SubExposureDscr = value
            End Set
        End Property

        Public Property CoverageCodeId As Int32
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Int32)
                m_CoverageCodeId = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored instance, creating and keeping an empty LegacyFinancials
        ''' when the field is Nothing. Repeated reads therefore return the same object. Assigning
        ''' Nothing through the setter only resets it, and the next read creates a fresh empty one.
        ''' </summary>
        Public Property Financials As LegacyFinancials
            Get
                If m_Financials Is Nothing Then m_Financials = New LegacyFinancials
                Return m_Financials
            End Get
            Set(value As LegacyFinancials)
                m_Financials = value
            End Set
        End Property

        ''' <summary>
        ''' The getter hands back the live list, not a copy, so callers add transactions to it
        ''' directly. On a fresh object the first read creates an empty list, which then serializes
        ''' as an empty collection instead of nil.
        ''' </summary>
        Public Property Transactions As List(Of LegacyTransaction)
            Get
                If m_Transactions Is Nothing Then m_Transactions = New List(Of LegacyTransaction)
                Return m_Transactions
            End Get
            Set(value As List(Of LegacyTransaction))
                m_Transactions = value
            End Set
        End Property

        ''' <summary>
        ''' Merely reading OpenActivity, even just to test a value, creates an empty LegacyActivity.
        ''' That activity is then written on the next serialization, because the field is no longer
        ''' Nothing.
        ''' </summary>
        Public Property OpenActivity As LegacyActivity
            Get
                If m_OpenActivity Is Nothing Then m_OpenActivity = New LegacyActivity
                Return m_OpenActivity
            End Get
            Set(value As LegacyActivity)
                m_OpenActivity = value
            End Set
        End Property

        ''' <summary>
        ''' Reading CloseActivity behaves the same way as OpenActivity. On a feature with no close
        ''' recorded, reading it creates an empty activity that is then serialized.
        ''' </summary>
        Public Property CloseActivity As LegacyActivity
            Get
                If m_CloseActivity Is Nothing Then m_CloseActivity = New LegacyActivity
                Return m_CloseActivity
            End Get
            Set(value As LegacyActivity)
                m_CloseActivity = value
            End Set
        End Property

        Public Property SubCoverageCodeId As Int32
            Get
                Return m_SubCoverageCodeId
            End Get
            Set(value As Int32)
                m_SubCoverageCodeId = value
            End Set
        End Property

        Public Property DeductibleApplied As Boolean
            Get
                Return m_DeductibleApplied
            End Get
            Set(value As Boolean)
                m_DeductibleApplied = value
            End Set
        End Property

        Public Property DeductibleWaived As Boolean
            Get
                Return m_DeductibleWaived
            End Get
            Set(value As Boolean)
                m_DeductibleWaived = value
            End Set
        End Property

        Public Property DeductibleAmount As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(value As Decimal)
                m_DeductibleAmount = value
            End Set
        End Property

        Public Property FirstIndemnityReserveSet As Boolean
            Get
                Return m_FirstIndemnityReserveSet
            End Get
            Set(value As Boolean)
                m_FirstIndemnityReserveSet = value
            End Set
        End Property

        Public Property FirstIndemnityReserveNum As Integer
            Get
                Return m_FirstIndemnityReserveNum
            End Get
            Set(value As Integer)
                m_FirstIndemnityReserveNum = value
            End Set
        End Property

        Public Property FirstIndemnityReserve As Decimal
            Get
                Return m_FirstIndemnityReserve
            End Get
            Set(value As Decimal)
                m_FirstIndemnityReserve = value
            End Set
        End Property

        Public Property FirstIndemnityReserveDate As Date
            Get
                Return m_FirstIndemnityReserveDate
            End Get
            Set(value As Date)
                m_FirstIndemnityReserveDate = value
            End Set
        End Property

        Public Property FirstIndemnityPaymentSet As Boolean
            Get
                Return m_FirstIndemnityPaymentSet
            End Get
            Set(value As Boolean)
                m_FirstIndemnityPaymentSet = value
            End Set
        End Property

        Public Property FirstIndemnityPaymentNum As Integer
            Get
                Return m_FirstIndemnityPaymentNum
            End Get
            Set(value As Integer)
                m_FirstIndemnityPaymentNum = value
            End Set
        End Property

        Public Property PerPersonLimit As String
            Get
                Return m_PerPersonLimit
            End Get
            Set(value As String)
                m_PerPersonLimit = value
            End Set
        End Property

        Public Property PerOccurLimit As String
            Get
                Return m_PerOccurLimit
            End Get
            Set(value As String)
                m_PerOccurLimit = value
            End Set
        End Property

        Public Property Deductible As String
            Get
                Return m_Deductible
            End Get
            Set(value As String)
                m_Deductible = value
            End Set
        End Property

        Public Property Represented As Boolean
            Get
                Return m_Represented
            End Get
            Set(value As Boolean)
                m_Represented = value
            End Set
        End Property

        Public Property InSuit As Boolean
            Get
                Return m_InSuit
            End Get
            Set(value As Boolean)
                m_InSuit = value
            End Set
        End Property

        Public Property WaiveIsoReporting As Boolean
            Get
                Return m_WaiveIsoReporting
            End Get
            Set(value As Boolean)
                m_WaiveIsoReporting = value
            End Set
        End Property

        ''' <summary>
        ''' Values set here survive only in memory and in Serializable-based formatting. A
        ''' data-contract copy of the feature always comes back with this property False.
        ''' </summary>
        Public Property MakeLitigationReserveChanges As Boolean
            Get
                Return m_MakeLitigationReserveChanges
            End Get
            Set(value As Boolean)
                m_MakeLitigationReserveChanges = value
            End Set
        End Property

        Public Property InSalvage As Boolean
            Get
                Return m_InSalvage
            End Get
            Set(value As Boolean)
                m_InSalvage = value
            End Set
        End Property

        Public Property InSubro As Boolean
            Get
                Return m_InSubro
            End Get
            Set(value As Boolean)
                m_InSubro = value
            End Set
        End Property

        Public Property ZeroTort As Boolean
            Get
                Return m_ZeroTort
            End Get
            Set(value As Boolean)
                m_ZeroTort = value
            End Set
        End Property

        Public Property RecordOnly As Boolean
            Get
                Return m_RecordOnly
            End Get
            Set(value As Boolean)
                m_RecordOnly = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other object properties, User has no lazy creation and returns Nothing until
        ''' one is assigned, so callers must check it before reading its members.
        ''' </summary>
        Public Property User As LegacyUser
            Get
                Return m_User
            End Get
            Set(value As LegacyUser)
                m_User = value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts any ClaimFeatureStatus value, including numbers with no named member,
        ''' because the enum is not validated here.
        ''' </summary>
        Public Property ClaimFeatureStatusId As ClaimFeatureStatus
            Get
                Return m_ClaimFeatureStatusId
            End Get
            Set(value As ClaimFeatureStatus)
                m_ClaimFeatureStatusId = value
            End Set
        End Property

        Public Property ReportedDate As Date
            Get
                Return m_ReportedDate
            End Get
            Set(value As Date)
                m_ReportedDate = value
            End Set
        End Property

        Public Property TortId As Int32
            Get
                Return m_TortId
            End Get
            Set(value As Int32)
                m_TortId = value
            End Set
        End Property

        Public Property Reopened As Boolean
            Get
                Return m_Reopened
            End Get
            Set(value As Boolean)
                m_Reopened = value
            End Set
        End Property

        Public Property ReopenedDate As Date
            Get
                Return m_ReopenedDate
            End Get
            Set(value As Date)
                m_ReopenedDate = value
            End Set
        End Property

        Public Property CoverageLimitations As String
            Get
                Return m_CoverageLimitations
            End Get
            Set(value As String)
                m_CoverageLimitations = value
            End Set
        End Property

        ''' <summary>
        ''' Callers can compare against the default Date to tell whether a statute date was ever
        ''' set. Both New and deserialization of an omitted member leave it at that default.
        ''' </summary>
        Public Property StatuteOfLimitations As Date
            Get
                Return m_StatuteOfLimitations
            End Get
            Set(value As Date)
                m_StatuteOfLimitations = value
            End Set
        End Property

        Public Property CorvelApprovedAmount As Decimal
            Get
                Return m_CorvelApprovedAmount
            End Get
            Set(value As Decimal)
                m_CorvelApprovedAmount = value
            End Set
        End Property

        Public Property ExcludeFromMedicalReporting As Boolean
            Get
                Return m_ExcludeFromMedicalReporting
            End Get
            Set(value As Boolean)
                m_ExcludeFromMedicalReporting = value
            End Set
        End Property

        Public Property AttorneyInvolvedDate As Date
            Get
                Return m_AttorneyInvolvedDate
            End Get
            Set(value As Date)
                m_AttorneyInvolvedDate = value
            End Set
        End Property

        Public Property CoverageIncludeInMedical As Boolean
            Get
                Return m_CoverageIncludeInMedical
            End Get
            Set(value As Boolean)
                m_CoverageIncludeInMedical = value
            End Set
        End Property

        Public Property HasMitchellMedical As Boolean
            Get
                Return m_HasMitchellMedical
            End Get
            Set(value As Boolean)
                m_HasMitchellMedical = value
            End Set
        End Property

        ''' <summary>
        ''' The getter creates an empty LegacyClaimPersonnelData on first read when none was set or
        ''' deserialized, so it always returns an object.
        ''' </summary>
        Public Property Personnel As LegacyClaimPersonnelData
            Get
                If m_Personnel Is Nothing Then m_Personnel = New LegacyClaimPersonnelData
                Return m_Personnel
            End Get
            Set(value As LegacyClaimPersonnelData)
                m_Personnel = value
            End Set
        End Property

        ''' <summary>
        ''' The getter works like Personnel: a Nothing field is replaced with a new
        ''' LegacyReportedBy, which is kept and returned on every later read.
        ''' </summary>
        Public Property ReportedBy As LegacyReportedBy
            Get
                If m_ReportedBy Is Nothing Then m_ReportedBy = New LegacyReportedBy
                Return m_ReportedBy
            End Get
            Set(value As LegacyReportedBy)
                m_ReportedBy = value
            End Set
        End Property
#End Region

    End Class

End Namespace
