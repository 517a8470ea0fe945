' Normalizes a coverage detail's text and date fields around serialization so that blank values
' are written as Nothing but are held as empty values in memory. Just before the object is
' written, each empty or whitespace-only string field is set to Nothing, and each empty date field
' is switched to its nothing state. Once writing finishes, the same fields are set back to
' String.Empty and the empty date state, and the same restoration runs after deserialization. The
' three hooks work from one shared list of fields, so a field added to one region has to be added
' to all three to keep the round trip symmetric. ClearFields is separate: it resets a given
' instance's writable public properties through reflection, leaving two numbers untouched.
Imports System.Reflection
Imports System.Runtime.Serialization

Namespace Objects
Partial Public Class CoverageDetail
    Inherits InsPolicyDetailTableObject

    ''' <summary>
    ''' The serializer runs this just before it reads the fields. Any string that is Nothing, empty
    ''' or whitespace only becomes Nothing, so a value of three spaces is written exactly like no
    ''' value at all. Because OnSerializedMethod later restores String.Empty rather than the
    ''' original text, such a field holds "" after the write instead of "   ".
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

#Region "Serialization of Strings"

        ' Each line tests one field on its own, and IsNullOrWhiteSpace does not trim. A real value
        ' such as " Main St " therefore passes through unchanged, including its surrounding
        ' spaces.
        If (String.IsNullOrWhiteSpace(m_Buildings)) Then m_Buildings = Nothing
        If (String.IsNullOrWhiteSpace(m_StandardOpenLots)) Then m_StandardOpenLots = Nothing
        If (String.IsNullOrWhiteSpace(m_NonStandardOpenLots)) Then m_NonStandardOpenLots = Nothing
        If (String.IsNullOrWhiteSpace(m_MiscellaneousBuildings)) Then m_MiscellaneousBuildings = Nothing
        If (String.IsNullOrWhiteSpace(m_MiscellaneousOpenLots)) Then m_MiscellaneousOpenLots = Nothing
        If (String.IsNullOrWhiteSpace(m_DescriptionOfPlates)) Then m_DescriptionOfPlates = Nothing
        If (String.IsNullOrWhiteSpace(m_Comments)) Then m_Comments = Nothing
        If (String.IsNullOrWhiteSpace(m_AutoSymbols)) Then m_AutoSymbols = Nothing
        If (String.IsNullOrWhiteSpace(m_ProduceCarried)) Then m_ProduceCarried = Nothing
        If (String.IsNullOrWhiteSpace(m_NameInformation)) Then m_NameInformation = Nothing
        If (String.IsNullOrWhiteSpace(m_AddressInformation)) Then m_AddressInformation = Nothing
        If (String.IsNullOrWhiteSpace(m_EmployeeBenefitsProgram)) Then m_EmployeeBenefitsProgram = Nothing
        If (String.IsNullOrWhiteSpace(m_PropertyDescription)) Then m_PropertyDescription = Nothing
        If (String.IsNullOrWhiteSpace(m_CoverageDescription)) Then m_CoverageDescription = Nothing
        If (String.IsNullOrWhiteSpace(m_DesignatedJobSite)) Then m_DesignatedJobSite = Nothing
        If (String.IsNullOrWhiteSpace(m_DescriptionOfOperations)) Then m_DescriptionOfOperations = Nothing
        If (String.IsNullOrWhiteSpace(m_ProductDescription)) Then m_ProductDescription = Nothing
        If (String.IsNullOrWhiteSpace(m_JobClassification)) Then m_JobClassification = Nothing
        If (String.IsNullOrWhiteSpace(m_ILFTable)) Then m_ILFTable = Nothing
        If (String.IsNullOrWhiteSpace(m_ManufacturerName)) Then m_ManufacturerName = Nothing
        If (String.IsNullOrWhiteSpace(m_ClassOrHourOfLabel)) Then m_ClassOrHourOfLabel = Nothing
        If (String.IsNullOrWhiteSpace(m_IssuerOfLabel)) Then m_IssuerOfLabel = Nothing
        If (String.IsNullOrWhiteSpace(m_OverrideComment)) Then m_OverrideComment = Nothing
        If (String.IsNullOrWhiteSpace(m_Model)) Then m_Model = Nothing
        If (String.IsNullOrWhiteSpace(m_SerialNumber)) Then m_SerialNumber = Nothing
        If (String.IsNullOrWhiteSpace(m_City)) Then m_City = Nothing
        If (String.IsNullOrWhiteSpace(m_Make)) Then m_Make = Nothing
        If (String.IsNullOrWhiteSpace(m_VIN)) Then m_VIN = Nothing
        If (String.IsNullOrWhiteSpace(m_ShippedFrom)) Then m_ShippedFrom = Nothing
        If (String.IsNullOrWhiteSpace(m_ShippedTo)) Then m_ShippedTo = Nothing
        If (String.IsNullOrWhiteSpace(m_CurrentHardware)) Then m_CurrentHardware = Nothing
        If (String.IsNullOrWhiteSpace(m_UpgradeHardware)) Then m_UpgradeHardware = Nothing
        If (String.IsNullOrWhiteSpace(m_CoveredHolesFairways)) Then m_CoveredHolesFairways = Nothing
        If (String.IsNullOrWhiteSpace(m_CoveredHolesGreens)) Then m_CoveredHolesGreens = Nothing
        If (String.IsNullOrWhiteSpace(m_CoveredHolesTees)) Then m_CoveredHolesTees = Nothing
        If (String.IsNullOrWhiteSpace(m_CoveredHolesTrees)) Then m_CoveredHolesTrees = Nothing
        If (String.IsNullOrWhiteSpace(m_SpecialProvisions)) Then m_SpecialProvisions = Nothing
        If (String.IsNullOrWhiteSpace(m_TypeOfCustomFarming)) Then m_TypeOfCustomFarming = Nothing
        If (String.IsNullOrWhiteSpace(m_Business)) Then m_Business = Nothing
        If (String.IsNullOrWhiteSpace(m_DescriptionInformation)) Then m_DescriptionInformation = Nothing

#End Region

#Region "Serialization of Dates"

        ' The date fields rely on their own IsEmpty test and SetToNothing call rather than string
        ' checks. Only a date that reports itself empty is changed, so a date that holds a value
        ' is written as it is.
        If (m_PeriodOfOperationsFrom.IsEmpty = True) Then m_PeriodOfOperationsFrom.SetToNothing()
        If (m_PeriodOfOperationsTo.IsEmpty = True) Then m_PeriodOfOperationsTo.SetToNothing()
        If (m_PermitPeriodFromDate.IsEmpty = True) Then m_PermitPeriodFromDate.SetToNothing()
        If (m_PermitPeriodToDate.IsEmpty = True) Then m_PermitPeriodToDate.SetToNothing()
        If (m_RetroactiveDate.IsEmpty = True) Then m_RetroactiveDate.SetToNothing()
        If (m_FromDate.IsEmpty = True) Then m_FromDate.SetToNothing()
        If (m_ToDate.IsEmpty = True) Then m_ToDate.SetToNothing()
        If (m_PermissionToOccupyAfter.IsEmpty = True) Then m_PermissionToOccupyAfter.SetToNothing()
        If (m_ShippedFromDate.IsEmpty = True) Then m_ShippedFromDate.SetToNothing()
        If (m_ShippedToDate.IsEmpty = True) Then m_ShippedToDate.SetToNothing()
        If (m_UnderwrittenDate.IsEmpty = True) Then m_UnderwrittenDate.SetToNothing()

#End Region

#Region "Serialization of Account Entity Specific Fields"

        ' These two account-entity fields get the same blank-to-Nothing treatment as the strings
        ' above. Both later hooks reverse them as well, so they must stay listed in all three
        ' methods.
        If (String.IsNullOrWhiteSpace(m_EarthquakeZone)) Then m_EarthquakeZone = Nothing
        If (String.IsNullOrWhiteSpace(m_MasterCoverageReference)) Then m_MasterCoverageReference = Nothing

#End Region

    End Sub

    ''' <summary>
    ''' The serializer runs this after the object has been written, returning the live instance to
    ''' its in-memory convention. Every field nulled by OnSerializingMethod is set back to
    ''' String.Empty or to the empty date state. As a result, code that keeps using the object after
    ''' a write sees empty values rather than Nothing in these fields. This holds even for a field
    ''' that was already Nothing before the write.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

#Region "Serialization of Strings"

        ' Only fields that are Nothing are touched here, so any value that survived
        ' OnSerializingMethod is left exactly as it was written.
        If (m_Buildings Is Nothing) Then m_Buildings = String.Empty
        If (m_StandardOpenLots Is Nothing) Then m_StandardOpenLots = String.Empty
        If (m_NonStandardOpenLots Is Nothing) Then m_NonStandardOpenLots = String.Empty
        If (m_MiscellaneousBuildings Is Nothing) Then m_MiscellaneousBuildings = String.Empty
        If (m_MiscellaneousOpenLots Is Nothing) Then m_MiscellaneousOpenLots = String.Empty
        If (m_DescriptionOfPlates Is Nothing) Then m_DescriptionOfPlates = String.Empty
        If (m_Comments Is Nothing) Then m_Comments = String.Empty
        If (m_AutoSymbols Is Nothing) Then m_AutoSymbols = String.Empty
        If (m_ProduceCarried Is Nothing) Then m_ProduceCarried = String.Empty
        If (m_NameInformation Is Nothing) Then m_NameInformation = String.Empty
        If (m_AddressInformation Is Nothing) Then m_AddressInformation = String.Empty
        If (m_EmployeeBenefitsProgram Is Nothing) Then m_EmployeeBenefitsProgram = String.Empty
        If (m_PropertyDescription Is Nothing) Then m_PropertyDescription = String.Empty
        If (m_CoverageDescription Is Nothing) Then m_CoverageDescription = String.Empty
        If (m_DesignatedJobSite Is Nothing) Then m_DesignatedJobSite = String.Empty
        If (m_DescriptionOfOperations Is Nothing) Then m_DescriptionOfOperations = String.Empty
        If (m_ProductDescription Is Nothing) Then m_ProductDescription = String.Empty
        If (m_JobClassification Is Nothing) Then m_JobClassification = String.Empty
        If (m_ILFTable Is Nothing) Then m_ILFTable = String.Empty
        If (m_ManufacturerName Is Nothing) Then m_ManufacturerName = String.Empty
        If (m_ClassOrHourOfLabel Is Nothing) Then m_ClassOrHourOfLabel = String.Empty
        If (m_IssuerOfLabel Is Nothing) Then m_IssuerOfLabel = String.Empty
        If (m_OverrideComment Is Nothing) Then m_OverrideComment = String.Empty
        If (m_Model Is Nothing) Then m_Model = String.Empty
        If (m_SerialNumber Is Nothing) Then m_SerialNumber = String.Empty
        If (m_City Is Nothing) Then m_City = String.Empty
        If (m_Make Is Nothing) Then m_Make = String.Empty
        If (m_VIN Is Nothing) Then m_VIN = String.Empty
        If (m_ShippedFrom Is Nothing) Then m_ShippedFrom = String.Empty
        If (m_ShippedTo Is Nothing) Then m_ShippedTo = String.Empty
        If (m_CurrentHardware Is Nothing) Then m_CurrentHardware = String.Empty
        If (m_UpgradeHardware Is Nothing) Then m_UpgradeHardware = String.Empty
        If (m_CoveredHolesFairways Is Nothing) Then m_CoveredHolesFairways = String.Empty
        If (m_CoveredHolesGreens Is Nothing) Then m_CoveredHolesGreens = String.Empty
        If (m_CoveredHolesTees Is Nothing) Then m_CoveredHolesTees = String.Empty
        If (m_CoveredHolesTrees Is Nothing) Then m_CoveredHolesTrees = String.Empty
        If (m_SpecialProvisions Is Nothing) Then m_SpecialProvisions = String.Empty
        If (m_TypeOfCustomFarming Is Nothing) Then m_TypeOfCustomFarming = String.Empty
        If (m_Business Is Nothing) Then m_Business = String.Empty
        If (m_DescriptionInformation Is Nothing) Then m_DescriptionInformation = String.Empty

#End Region

#Region "Serialization of Dates"

        ' Dates are tested with IsNothing, the state that SetToNothing produced before writing,
        ' and are moved back with SetToEmpty. This mirrors the earlier conversion one field at a
        ' time.
        If (m_PeriodOfOperationsFrom.IsNothing) Then m_PeriodOfOperationsFrom.SetToEmpty()
        If (m_PeriodOfOperationsTo.IsNothing) Then m_PeriodOfOperationsTo.SetToEmpty()
        If (m_PermitPeriodFromDate.IsNothing) Then m_PermitPeriodFromDate.SetToEmpty()
        If (m_PermitPeriodToDate.IsNothing) Then m_PermitPeriodToDate.SetToEmpty()
        If (m_RetroactiveDate.IsNothing) Then m_RetroactiveDate.SetToEmpty()
        If (m_FromDate.IsNothing) Then m_FromDate.SetToEmpty()
        If (m_ToDate.IsNothing) Then m_ToDate.SetToEmpty()
        If (m_PermissionToOccupyAfter.IsNothing) Then m_PermissionToOccupyAfter.SetToEmpty()
        If (m_ShippedFromDate.IsNothing) Then m_ShippedFromDate.SetToEmpty()
        If (m_ShippedToDate.IsNothing) Then m_ShippedToDate.SetToEmpty()
        If (m_UnderwrittenDate.IsNothing) Then m_UnderwrittenDate.SetToEmpty()

#End Region

#Region "Serialization of Account Entity Specific Fields"

        If (m_EarthquakeZone Is Nothing) Then m_EarthquakeZone = String.Empty
        If (m_MasterCoverageReference Is Nothing) Then m_MasterCoverageReference = String.Empty

#End Region

    End Sub

    ''' <summary>
    ''' The serializer runs this once it has filled a new instance from the stream. A field that was
    ''' written as Nothing, or is absent from the stream, arrives as Nothing because the
    ''' deserializer sets fields without running the constructors. This pass gives those fields the
    ''' same empty values that OnSerializedMethod restores, so the copy ends up matching the written
    ''' instance in these fields.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

#Region "Serialization of Strings"

        If (m_Buildings Is Nothing) Then m_Buildings = String.Empty
        If (m_StandardOpenLots Is Nothing) Then m_StandardOpenLots = String.Empty
        If (m_NonStandardOpenLots Is Nothing) Then m_NonStandardOpenLots = String.Empty
        If (m_MiscellaneousBuildings Is Nothing) Then m_MiscellaneousBuildings = String.Empty
        If (m_MiscellaneousOpenLots Is Nothing) Then m_MiscellaneousOpenLots = String.Empty
        If (m_DescriptionOfPlates Is Nothing) Then m_DescriptionOfPlates = String.Empty
        If (m_Comments Is Nothing) Then m_Comments = String.Empty
        If (m_AutoSymbols Is Nothing) Then m_AutoSymbols = String.Empty
        If (m_ProduceCarried Is Nothing) Then m_ProduceCarried = String.Empty
        If (m_NameInformation Is Nothing) Then m_NameInformation = String.Empty
        If (m_AddressInformation Is Nothing) Then m_AddressInformation = String.Empty
        If (m_EmployeeBenefitsProgram Is Nothing) Then m_EmployeeBenefitsProgram = String.Empty
        If (m_PropertyDescription Is Nothing) Then m_PropertyDescription = String.Empty
        If (m_CoverageDescription Is Nothing) Then m_CoverageDescription = String.Empty
        If (m_DesignatedJobSite Is Nothing) Then m_DesignatedJobSite = String.Empty
        If (m_DescriptionOfOperations Is Nothing) Then m_DescriptionOfOperations = String.Empty
        If (m_ProductDescription Is Nothing) Then m_ProductDescription = String.Empty
        If (m_JobClassification Is Nothing) Then m_JobClassification = String.Empty
        If (m_ILFTable Is Nothing) Then m_ILFTable = String.Empty
        If (m_ManufacturerName Is Nothing) Then m_ManufacturerName = String.Empty
        If (m_ClassOrHourOfLabel Is Nothing) Then m_ClassOrHourOfLabel = String.Empty
        If (m_IssuerOfLabel Is Nothing) Then m_IssuerOfLabel = String.Empty
        If (m_OverrideComment Is Nothing) Then m_OverrideComment = String.Empty
        If (m_Model Is Nothing) Then m_Model = String.Empty
        If (m_SerialNumber Is Nothing) Then m_SerialNumber = String.Empty
        If (m_City Is Nothing) Then m_City = String.Empty
        If (m_Make Is Nothing) Then m_Make = String.Empty
        If (m_VIN Is Nothing) Then m_VIN = String.Empty
        If (m_ShippedFrom Is Nothing) Then m_ShippedFrom = String.Empty
        If (m_ShippedTo Is Nothing) Then m_ShippedTo = String.Empty
        If (m_CurrentHardware Is Nothing) Then m_CurrentHardware = String.Empty
        If (m_UpgradeHardware Is Nothing) Then m_UpgradeHardware = String.Empty
        If (m_CoveredHolesFairways Is Nothing) Then m_CoveredHolesFairways = String.Empty
        If (m_CoveredHolesGreens Is Nothing) Then m_CoveredHolesGreens = String.Empty
        If (m_CoveredHolesTees Is Nothing) Then m_CoveredHolesTees = String.Empty
        If (m_CoveredHolesTrees Is Nothing) Then m_CoveredHolesTrees = String.Empty
        If (m_SpecialProvisions Is Nothing) Then m_SpecialProvisions = String.Empty
        If (m_TypeOfCustomFarming Is Nothing) Then m_TypeOfCustomFarming = String.Empty
        If (m_Business Is Nothing) Then m_Business = String.Empty
        If (m_DescriptionInformation Is Nothing) Then m_DescriptionInformation = String.Empty

#End Region

#Region "Serialization of Dates"

        ' This is the same date restoration as after writing: a date that was written in its
        ' nothing state comes back in the empty state.
        If (m_PeriodOfOperationsFrom.IsNothing) Then m_PeriodOfOperationsFrom.SetToEmpty()
        If (m_PeriodOfOperationsTo.IsNothing) Then m_PeriodOfOperationsTo.SetToEmpty()
        If (m_PermitPeriodFromDate.IsNothing) Then m_PermitPeriodFromDate.SetToEmpty()
        If (m_PermitPeriodToDate.IsNothing) Then m_PermitPeriodToDate.SetToEmpty()
        If (m_RetroactiveDate.IsNothing) Then m_RetroactiveDate.SetToEmpty()
        If (m_FromDate.IsNothing) Then m_FromDate.SetToEmpty()
        If (m_ToDate.IsNothing) Then m_ToDate.SetToEmpty()
        If (m_PermissionToOccupyAfter.IsNothing) Then m_PermissionToOccupyAfter.SetToEmpty()
        If (m_ShippedFromDate.IsNothing) Then m_ShippedFromDate.SetToEmpty()
        If (m_ShippedToDate.IsNothing) Then m_ShippedToDate.SetToEmpty()
        If (m_UnderwrittenDate.IsNothing) Then m_UnderwrittenDate.SetToEmpty()

#End Region

#Region "Serialization of Account Entity Specific Fields"

        ' Without these two lines, a deserialized copy would hold Nothing in the account-entity
        ' fields while the original holds String.Empty.
        If (m_EarthquakeZone Is Nothing) Then m_EarthquakeZone = String.Empty
        If (m_MasterCoverageReference Is Nothing) Then m_MasterCoverageReference = String.Empty

#End Region

    End Sub

    ''' <summary>
    ''' Resets the coverageDetail argument, which need not be Me, by writing Nothing through each
    ''' public property that has both a getter and a setter. Read-only and write-only properties are
    ''' skipped. The two excluded names are matched exactly, so CoverageDetailNum and CoverageNum
    ''' keep their values across the reset. GetType returns the runtime type, so a derived instance
    ''' also has its added properties reset. Each value goes through the property's setter, so any
    ''' logic in a setter runs for every reset.
    ''' </summary>
    Public Sub ClearFields(ByVal coverageDetail As CoverageDetail)
        Dim props() As PropertyInfo = coverageDetail.GetType.GetProperties()
        For Each p As PropertyInfo In props
            ' Properties are checked by name alone, so a new property is reset automatically
            ' unless its name is added to this exclusion.
            If p.CanRead AndAlso p.CanWrite AndAlso p.Name <> "CoverageDetailNum" AndAlso p.Name <> "CoverageNum" Then
                p.SetValue(coverageDetail, Nothing)
            End If
        Next
    End Sub

End Class
End Namespace
