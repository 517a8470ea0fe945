' Holds one commercial claim record as a data-contract object. It carries claim, policy and loss
' values, nested claimant, policyholder, vehicle and vehicle operator objects, and a collection of
' CS01 subject entries. Most setters hand the new value to the inherited SetFieldValue together
' with the property's own name. Identifiers, begin and end dates, location address and state, and
' most nested objects are assigned directly instead. Around every serialization pass, blank
' strings and empty InsDateTime values are switched to null so EmitDefaultValue:=False leaves them
' out. They are switched back to empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    <Serializable(), KnownType(GetType(CS01)), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class ClaimClueCommercialData
        Inherits InsObject

        ''' <summary>
        ''' Fields with a DataField attribute carry a second, lowercase name next to their
        ''' DataMember name. With EmitDefaultValue:=False, an Integer left at 0, such as this one,
        ''' is left out of the serialized output entirely.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataField("policyimage_num"), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' String fields without an initializer, like this one, read as Nothing on a newly
        ''' constructed object. They stay that way until a serialization or deserialization callback
        ''' turns Nothing into String.Empty.
        ''' </summary>
        <DataField("clue_source"), DataMember(Name:="SourceID", EmitDefaultValue:=False)> Protected m_SourceID As String
        ''' <summary>
        ''' BeginDate and EndDate have only a DataMember name and no DataField name. They still take
        ''' part in the empty/nothing round trip in the serialization callbacks.
        ''' </summary>
        <DataMember(Name:="BeginDate", EmitDefaultValue:=False)> Protected m_BeginDate As InsDateTime
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> Protected m_EndDate As InsDateTime
        <DataField("company_name"), DataMember(Name:="CustomerName", EmitDefaultValue:=False)> Protected m_CustomerName As String
        ''' <summary>
        ''' Initialized to String.Empty, so the getter returns an empty string rather than Nothing
        ''' on a fresh instance.
        ''' </summary>
        <DataField("subexposure_dscr"), DataMember(Name:="SubExposureDescription", EmitDefaultValue:=False)> Protected m_SubExposureDescription As String = String.Empty
        <DataField("am_best_number"), DataMember(Name:="AmBestNumber", EmitDefaultValue:=False)> Protected m_AmBestNumber As String = String.Empty
        <DataField("claim_number"), DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> Protected m_ClaimNumber As String = String.Empty
        <DataField("policy_type"), DataMember(Name:="PolicyType", EmitDefaultValue:=False)> Protected m_PolicyType As String = String.Empty
        ''' <summary>
        ''' VersionId has no DataField name, yet its setter still goes through SetFieldValue.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
        ''' <summary>
        ''' ClaimDate is a plain Date, not an InsDateTime, so none of the callbacks touch it. A
        ''' default Date is simply omitted on write because EmitDefaultValue is False.
        ''' </summary>
        <DataField("loss_date"), DataMember(Name:="ClaimDate", EmitDefaultValue:=False)> Protected m_ClaimDate As Date
        <DataField("current_policy"), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String = String.Empty
        <DataField("loss_dscr"), DataMember(Name:="DescriptionOfLoss", EmitDefaultValue:=False)> Protected m_DescriptionOfLoss As String
        <DataField("loss_location"), DataMember(Name:="LocationOfLoss", EmitDefaultValue:=False)> Protected m_LocationOfLoss As String
        <DataField("fault_indicator"), DataMember(Name:="FaultIndicator", EmitDefaultValue:=False)> Protected m_FaultIndicator As String
        ''' <summary>
        ''' Stays Nothing until LocationAddress is first read, so an address that is never read or
        ''' set is omitted from serialized output.
        ''' </summary>
        <DataMember(Name:="LocationAddress", EmitDefaultValue:=False)> Protected m_LocationAddress As Address
        <DataMember(Name:="LocationState", EmitDefaultValue:=False)> Protected m_LocationState As String
        <DataField("catastrophe_related"), DataMember(Name:="CatastropheRelated", EmitDefaultValue:=False)> Protected m_CatastropheRelated As String
        <DataField("catastrophe_number"), DataMember(Name:="CatastropheNumber", EmitDefaultValue:=False)> Protected m_CatastropheNumber As String
        <DataField("policy_eff_date"), DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)> Protected m_PolicyEffectiveDate As InsDateTime
        <DataField("policy_exp_date"), DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)> Protected m_PolicyExpirationDate As InsDateTime
        <DataField("cause_of_loss"), DataMember(Name:="CauseOfLoss", EmitDefaultValue:=False)> Protected m_CauseOfLoss As String
        <DataField("coverage_type"), DataMember(Name:="CoverageType", EmitDefaultValue:=False)> Protected m_CoverageType As String
        ''' <summary>
        ''' Decimal amounts of 0 are omitted on write and come back as 0 on read. A paid amount of
        ''' zero and an amount never sent therefore look the same after a round trip.
        ''' </summary>
        <DataField("claim_amount_paid"), DataMember(Name:="ClaimAmountPaid", EmitDefaultValue:=False)> Protected m_ClaimAmountPaid As Decimal
        <DataField("reserve_amount"), DataMember(Name:="ReserveAmount", EmitDefaultValue:=False)> Protected m_ReserveAmount As Decimal
        <DataField("deductible_amount"), DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)> Protected m_DeductibleAmount As Decimal
        <DataField("deductible_percent"), DataMember(Name:="DeductiblePercent", EmitDefaultValue:=False)> Protected m_DeductiblePercent As Integer
        <DataField("in_subro"), DataMember(Name:="InSubro", EmitDefaultValue:=False)> Protected m_InSubro As Integer
        <DataField("loss_disposition"), DataMember(Name:="CauseOfLossDisposition", EmitDefaultValue:=False)> Protected m_CauseOfLossDisposition As String
        ''' <summary>
        ''' The only member with EmitDefaultValue:=True, so ClaimStatus is written even when it is
        ''' 0. The -1 initializer runs only on construction. DataContractSerializer skips field
        ''' initializers, so a deserialized instance whose input lacks ClaimStatus ends up with 0.
        ''' </summary>
        <DataField("claimstatus"), DataMember(Name:="ClaimStatus", EmitDefaultValue:=True)> Protected m_ClaimStatus As Integer = -1
        ''' <summary>
        ''' Vehicle is not registered in Children, and its setter assigns the field directly.
        ''' </summary>
        <DataMember(Name:="Vehicle", EmitDefaultValue:=False)> Protected m_Vehicle As CV01
        <DataMember(Name:="Claimant", EmitDefaultValue:=False)> Protected m_Claimant As Claims.Claimant.Claimant
        <DataMember(Name:="Policyholder", EmitDefaultValue:=False)> Protected m_Policyholder As Policyholders
        <DataMember(Name:="VehicleOperator", EmitDefaultValue:=False)> Protected m_VehicleOperator As VehicleOperator

#Region "Properties"
        ''' <summary>
        ''' ClaimControlId, PolicyId and PolicyImageNum assign their fields directly rather than
        ''' going through SetFieldValue.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property SourceID As String
            Get
                Return m_SourceID
            End Get
            Set(ByVal value As String)
                ' Hands the field, the new value, the property name and True to the inherited
                ' SetFieldValue. Every setter here that uses SetFieldValue calls it in this same
                ' shape.
                SetFieldValue(m_SourceID, value, "SourceID", True)
            End Set
        End Property

        Public Property BeginDate As InsDateTime
            Get
                Return m_BeginDate
            End Get
            Set(ByVal value As InsDateTime)
                m_BeginDate = value
            End Set
        End Property

        Public Property EndDate As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As InsDateTime)
                m_EndDate = value
            End Set
        End Property

        Public Property CustomerName As String
            Get
                Return m_CustomerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CustomerName, value, "CustomerName", True)
            End Set
        End Property

        Public Property SubExposureDescription As String
            Get
                Return m_SubExposureDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SubExposureDescription, value, "SubExposureDescription", True)
            End Set
        End Property

        Public Property AmBestNumber As String
            Get
                Return m_AmBestNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AmBestNumber, value, "AmBestNumber", True)
            End Set
        End Property

        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        Public Property PolicyType As String
            Get
                Return m_PolicyType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyType, value, "PolicyType", True)
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        Public Property ClaimDate As Date
            Get
                Return m_ClaimDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(m_ClaimDate, value, "ClaimDate", True)
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property DescriptionOfLoss As String
            Get
                Return m_DescriptionOfLoss
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DescriptionOfLoss, value, "DescriptionOfLoss", True)
            End Set
        End Property

        Public Property LocationOfLoss As String
            Get
                Return m_LocationOfLoss
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LocationOfLoss, value, "LocationOfLoss", True)
            End Set
        End Property

        Public Property FaultIndicator As String
            Get
                Return m_FaultIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FaultIndicator, value, "FaultIndicator", True)
            End Set
        End Property

        Public Property LocationAddress As Address
            Get
                ' Creates an Address on first read, so callers can set its members without a null
                ' check. Assigning Nothing through the setter is undone by the next read.
                If m_LocationAddress Is Nothing Then m_LocationAddress = New Address
                Return m_LocationAddress
            End Get
            Set(ByVal value As Address)
                m_LocationAddress = value
            End Set
        End Property

        Public Property LocationState As String
            Get
                Return m_LocationState
            End Get
            Set(ByVal value As String)
                ' LocationState is assigned directly, unlike the neighbouring string setters. It
                ' is still included in the blank/null round trip of the callbacks.
                m_LocationState = value
            End Set
        End Property

        Public Property CatastropheRelated As String
            Get
                Return m_CatastropheRelated
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CatastropheRelated, value, "CatastropheRelated", True)
            End Set
        End Property

        Public Property CatastropheNumber As String
            Get
                Return m_CatastropheNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CatastropheNumber, value, "CatastropheNumber", True)
            End Set
        End Property

        Public Property PolicyEffectiveDate As InsDateTime
            Get
                Return m_PolicyEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                ' These InsDateTime values go through SetFieldValue, whereas BeginDate and EndDate
                ' are assigned directly.
                SetFieldValue(m_PolicyEffectiveDate, value, "PolicyEffectiveDate", True)
            End Set
        End Property

        Public Property PolicyExpirationDate As InsDateTime
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_PolicyExpirationDate, value, "PolicyExpirationDate", True)
            End Set
        End Property

        Public Property CauseOfLoss As String
            Get
                Return m_CauseOfLoss
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CauseOfLoss, value, "CauseOfLoss", True)
            End Set
        End Property

        Public Property CoverageType As String
            Get
                Return m_CoverageType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CoverageType, value, "CoverageType", True)
            End Set
        End Property

        Public Property ClaimAmountPaid As Decimal
            Get
                Return m_ClaimAmountPaid
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_ClaimAmountPaid, value, "ClaimAmountPaid", True)
            End Set
        End Property

        Public Property ReserveAmount As Decimal
            Get
                Return m_ReserveAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_ReserveAmount, value, "ReserveAmount", True)
            End Set
        End Property

        Public Property DeductibleAmount As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_DeductibleAmount, value, "DeductibleAmount", True)
            End Set
        End Property

        Public Property DeductiblePercent As Integer
            Get
                Return m_DeductiblePercent
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DeductiblePercent, value, "DeductiblePercent", True)
            End Set
        End Property

        Public Property InSubro As Integer
            Get
                Return m_InSubro
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_InSubro, value, "InSubro", True)
            End Set
        End Property

        Public Property CauseOfLossDisposition As String
            Get
                Return m_CauseOfLossDisposition
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CauseOfLossDisposition, value, "CauseOfLossDisposition", True)
            End Set
        End Property

        Public Property ClaimStatus As Integer
            Get
                Return m_ClaimStatus
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is passed on, including 0 and the initial -1; no range is enforced
                ' here.
                SetFieldValue(m_ClaimStatus, value, "ClaimStatus", True)
            End Set
        End Property

        Public Property Vehicle As CV01
            Get
                Return m_Vehicle
            End Get
            Set(ByVal value As CV01)
                m_Vehicle = value
            End Set
        End Property

        ''' <summary>
        ''' Declared beside its property rather than with the other fields. The KnownType attribute
        ''' on the class names CS01, which is the element type of this collection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Subjects", EmitDefaultValue:=False)>
        Protected m_Subjects As InsCollection(Of CS01)
        Public Property Subjects As InsCollection(Of CS01)
            Get
                ' Reading Subjects never yields Nothing. Once read, the empty collection is no
                ' longer a default value, so it is written even when it holds no items.
                If m_Subjects Is Nothing Then m_Subjects = New InsCollection(Of CS01)
                Return m_Subjects
            End Get
            Set(ByVal value As InsCollection(Of CS01))
                m_Subjects = value
            End Set
        End Property

        Public Property Claimant As Claims.Claimant.Claimant
            Get
                Return m_Claimant
            End Get
            Set(ByVal value As Claims.Claimant.Claimant)
                m_Claimant = value
            End Set
        End Property

        Public Property Policyholder As Policyholders
            Get
                ' Policyholder is created on first read, so the Children getter delegate for it
                ' always returns an object.
                If m_Policyholder Is Nothing Then m_Policyholder = New Policyholders
                Return m_Policyholder
            End Get
            Set(ByVal value As Policyholders)
                m_Policyholder = value
            End Set
        End Property

        Public Property VehicleOperator As VehicleOperator
            Get
                Return m_VehicleOperator
            End Get
            Set(ByVal value As VehicleOperator)
                ' VehicleOperator is the only nested object whose setter goes through
                ' SetFieldValue.
                SetFieldValue(m_VehicleOperator, value, "VehicleOperator", True)
            End Set
        End Property
#End Region

#Region " Children "

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance on first access. The base class's Children is passed in,
                ' then three named entries are added, each with a getter and a setter delegate so
                ' the child can be read or replaced by name. Vehicle, Subjects and LocationAddress
                ' are not registered.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ClaimClueCommercialData)(MyBase.Children)
                    ' The Claimant and VehicleOperator getters do not create objects, so their
                    ' delegates can return Nothing.
                    m_Children.Add(Of Claims.Claimant.Claimant)("Claimant", Function(x) x.Claimant, Sub(x, y) x.Claimant = y)
                    ' The registered name is the plural "Policyholders" while the property is
                    ' Policyholder. Lookups by name must use the registered string.
                    m_Children.Add(Of Policyholders)("Policyholders", Function(x) x.Policyholder, Sub(x, y) x.Policyholder = y)
                    m_Children.Add(Of VehicleOperator)("VehicleOperator", Function(x) x.VehicleOperator, Sub(x, y) x.VehicleOperator = y)
                End If

                Return m_Children
            End Get
        End Property
        ''' <summary>
        ''' Excluded from serialization and not a DataMember, so after deserialization it is
        ''' Nothing. The list is rebuilt on the next Children read.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of ClaimClueCommercialData)

#End Region

#Region " On[X]Serialization Methods "

        ''' <summary>
        ''' Runs just before the object is written. Every blank or whitespace-only string field
        ''' becomes Nothing so EmitDefaultValue:=False drops it. For example, a CustomerName of
        ''' three spaces is not written at all and reads back as String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If String.IsNullOrWhiteSpace(m_SourceID) Then m_SourceID = Nothing
            If String.IsNullOrWhiteSpace(m_CustomerName) Then m_CustomerName = Nothing
            If String.IsNullOrWhiteSpace(m_SubExposureDescription) Then m_SubExposureDescription = Nothing
            If String.IsNullOrWhiteSpace(m_AmBestNumber) Then m_AmBestNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyType) Then m_PolicyType = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_DescriptionOfLoss) Then m_DescriptionOfLoss = Nothing
            If String.IsNullOrWhiteSpace(m_LocationOfLoss) Then m_LocationOfLoss = Nothing
            If String.IsNullOrWhiteSpace(m_FaultIndicator) Then m_FaultIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_LocationState) Then m_LocationState = Nothing
            If String.IsNullOrWhiteSpace(m_CatastropheRelated) Then m_CatastropheRelated = Nothing
            If String.IsNullOrWhiteSpace(m_CatastropheNumber) Then m_CatastropheNumber = Nothing
            If String.IsNullOrWhiteSpace(m_CauseOfLoss) Then m_CauseOfLoss = Nothing
            If String.IsNullOrWhiteSpace(m_CoverageType) Then m_CoverageType = Nothing
            If String.IsNullOrWhiteSpace(m_CauseOfLossDisposition) Then m_CauseOfLossDisposition = Nothing

            ' Empty InsDateTime values are switched to their nothing state for the same reason.
            ' ClaimDate, numbers and nested objects are left as they are.
            If m_BeginDate.IsEmpty Then m_BeginDate.SetToNothing()
            If m_EndDate.IsEmpty Then m_EndDate.SetToNothing()
            If m_PolicyEffectiveDate.IsEmpty Then m_PolicyEffectiveDate.SetToNothing()
            If m_PolicyExpirationDate.IsEmpty Then m_PolicyExpirationDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after writing and restores the in-memory object, turning every string nulled above
        ''' into String.Empty. A whitespace-only value is not restored: a CustomerName of "   " is
        ''' an empty string once serialization finishes. A string that started as Nothing also ends
        ''' up as String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_SourceID Is Nothing Then m_SourceID = String.Empty
            If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
            If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
            If m_AmBestNumber Is Nothing Then m_AmBestNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_PolicyType Is Nothing Then m_PolicyType = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_DescriptionOfLoss Is Nothing Then m_DescriptionOfLoss = String.Empty
            If m_LocationOfLoss Is Nothing Then m_LocationOfLoss = String.Empty
            If m_FaultIndicator Is Nothing Then m_FaultIndicator = String.Empty
            If m_LocationState Is Nothing Then m_LocationState = String.Empty
            If m_CatastropheRelated Is Nothing Then m_CatastropheRelated = String.Empty
            If m_CatastropheNumber Is Nothing Then m_CatastropheNumber = String.Empty
            If m_CauseOfLoss Is Nothing Then m_CauseOfLoss = String.Empty
            If m_CoverageType Is Nothing Then m_CoverageType = String.Empty
            If m_CauseOfLossDisposition Is Nothing Then m_CauseOfLossDisposition = String.Empty

            ' Dates in the nothing state go back to empty, mirroring the step before writing.
            If m_BeginDate.IsNothing Then m_BeginDate.SetToEmpty()
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
            If m_PolicyEffectiveDate.IsNothing Then m_PolicyEffectiveDate.SetToEmpty()
            If m_PolicyExpirationDate.IsNothing Then m_PolicyExpirationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after reading. Omitted strings arrive as Nothing because field initializers are
        ''' skipped, so each is set to String.Empty. This leaves the getters returning non-null
        ''' strings, just as after OnSerializedMethod.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_SourceID Is Nothing Then m_SourceID = String.Empty
            If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
            If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
            If m_AmBestNumber Is Nothing Then m_AmBestNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_PolicyType Is Nothing Then m_PolicyType = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_DescriptionOfLoss Is Nothing Then m_DescriptionOfLoss = String.Empty
            If m_LocationOfLoss Is Nothing Then m_LocationOfLoss = String.Empty
            If m_FaultIndicator Is Nothing Then m_FaultIndicator = String.Empty
            If m_LocationState Is Nothing Then m_LocationState = String.Empty
            If m_CatastropheRelated Is Nothing Then m_CatastropheRelated = String.Empty
            If m_CatastropheNumber Is Nothing Then m_CatastropheNumber = String.Empty
            If m_CauseOfLoss Is Nothing Then m_CauseOfLoss = String.Empty
            If m_CoverageType Is Nothing Then m_CoverageType = String.Empty
            If m_CauseOfLossDisposition Is Nothing Then m_CauseOfLossDisposition = String.Empty

            ' Dates that come back in the nothing state are switched to empty, matching what the
            ' other callbacks leave behind.
            If m_BeginDate.IsNothing Then m_BeginDate.SetToEmpty()
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
            If m_PolicyEffectiveDate.IsNothing Then m_PolicyEffectiveDate.SetToEmpty()
            If m_PolicyExpirationDate.IsNothing Then m_PolicyExpirationDate.SetToEmpty()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' CS01 entries fill the Subjects collection and inherit from Entity rather than InsObject.
    ''' They follow the same round trip as the outer class: whitespace strings are nulled before
    ''' writing and reset to String.Empty after writing and after reading.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CS01 : Inherits Entity

        <DataField("subject_id"), DataMember(Name:="SubjectIdentifier", EmitDefaultValue:=False)> Protected m_SubjectIdentifier As String
        ''' <summary>
        ''' NamedInsuredIdentifer is an Integer, so the string callbacks skip it, and a value of 0
        ''' is omitted on write.
        ''' </summary>
        <DataField("named_insured_id"), DataMember(Name:="NamedInsuredIdentifer", EmitDefaultValue:=False)> Protected m_NamedInsuredIdentifer As Integer
        <DataField("subject_name_type"), DataMember(Name:="SubjectNameType", EmitDefaultValue:=False)> Protected m_SubjectNameType As String
        ''' <summary>
        ''' The only CS01 string with an initializer and without a DataField name. The other two
        ''' strings read as Nothing on a fresh instance.
        ''' </summary>
        <DataMember(Name:="ADState", EmitDefaultValue:=False)> Protected m_ADState As String = String.Empty

#Region "Properties"
        Public Property SubjectIdentifier As String
            Get
                Return m_SubjectIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SubjectIdentifier, value, "SubjectIdentifier", True)
            End Set
        End Property

        Public Property NamedInsuredIdentifer As Integer
            Get
                Return m_NamedInsuredIdentifer
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NamedInsuredIdentifer, value, "NamedInsuredIdentifer", True)
            End Set
        End Property

        Public Property SubjectNameType As String
            Get
                Return m_SubjectNameType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SubjectNameType, value, "SubjectNameType", True)
            End Set
        End Property

        Public Property ADState As String
            Get
                Return m_ADState
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ADState, value, "ADState", True)
            End Set
        End Property
#End Region

#Region " On[X]Serialization Methods "

        ''' <summary>
        ''' Same rule as the outer class: blank or whitespace-only strings become Nothing so they
        ''' are left out of the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If String.IsNullOrWhiteSpace(m_SubjectIdentifier) Then m_SubjectIdentifier = Nothing
            If String.IsNullOrWhiteSpace(m_SubjectNameType) Then m_SubjectNameType = Nothing
            If String.IsNullOrWhiteSpace(m_ADState) Then m_ADState = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after the write, which also turns a whitespace-only value into an
        ''' empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_SubjectIdentifier Is Nothing Then m_SubjectIdentifier = String.Empty
            If m_SubjectNameType Is Nothing Then m_SubjectNameType = String.Empty
            If m_ADState Is Nothing Then m_ADState = String.Empty

        End Sub

        ''' <summary>
        ''' Fills strings omitted from the input with String.Empty, because initializers such as the
        ''' one on m_ADState do not run during deserialization.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_SubjectIdentifier Is Nothing Then m_SubjectIdentifier = String.Empty
            If m_SubjectNameType Is Nothing Then m_SubjectNameType = String.Empty
            If m_ADState Is Nothing Then m_ADState = String.Empty

        End Sub

#End Region

    End Class

End Namespace
