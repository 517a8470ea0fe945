' Holds one package part row of a policy image and keeps the objects beneath it in step with it.
' Each data-bound property writes through SetFieldValue using the name given in its DataMember
' attribute. LOB and PackagePartPolicy are assigned directly and exposed to generic tree walks
' through the lazily built Children list. Setting DetailStatusCode copies the same code down to
' the LOB's policy level and to every item in the risk-level collections it names. The
' serialization callbacks put empty dates into their nothing state only for the duration of a
' write, then restore the empty state after the write and after a read.
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy

    ''' <summary>
    ''' Changed namespace from package to policy to avoid conflict with namespace defined in 
    ''' Diamond.Common.Objects.Endorsements.Writings
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), KnownType(GetType(PackagePartPolicy)), _
     DataTable("Connection_Company", "PackagePart", "", "policy_id", "policyimage_num", "packagepart_num"), _
     DataFieldMissing(New String() {"minimum_liability_premium_fullterm"})> _
    Public Class PackagePart
        Inherits PremiumBearingObject
        Implements IObjWithVersions, IObjWithUsedRenewalDates, IStatusCode, IPDetObjWithUnitNum

#Region "Data Contract Fields"
        ''' <summary>
        ''' UnitNum would have the PackagePartNum 
        ''' </summary>

        <DataField("packagepart_num")> _
        <System.Runtime.Serialization.DataMember(name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As IdValue

        ''' <summary>
        ''' Package part type id, also shown by ToString next to the unit number and version id.
        ''' </summary>
        <DataField("packageparttype_id")> _
        <System.Runtime.Serialization.DataMember(name:="PackagePartTypeId", EmitDefaultValue:=False)> _
        Protected m_PackagePartTypeId As Integer

        <DataField("cancelled")> _
        <System.Runtime.Serialization.DataMember(name:="Cancelled", EmitDefaultValue:=False)> _
        Protected m_Cancelled As Boolean

        <DataField("coverage_suspended")> _
        <System.Runtime.Serialization.DataMember(name:="CoverageSuspended", EmitDefaultValue:=False)> _
        Protected m_CoverageSuspended As Boolean

        <DataField("detailstatuscode_id")> _
        <System.Runtime.Serialization.DataMember(name:="DetailStatusCode", EmitDefaultValue:=False)> _
        Protected m_DetailStatusCode As Integer

        <DataField("is_individually_rated")> _
        <System.Runtime.Serialization.DataMember(name:="IsIndividuallyRated", EmitDefaultValue:=False)> _
        Protected m_IsIndividuallyRated As Boolean

        ''' <summary>
        ''' Carries no DataField attribute, so it travels only in serialized form and is not bound
        ''' to a table column; its setter also passes False rather than True to SetFieldValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="LOBLoaded", EmitDefaultValue:=False)> _
        Protected m_LOBLoaded As Boolean

        ''' <summary>
        ''' The four version ids below together satisfy IObjWithVersions through their matching
        ''' properties.
        ''' </summary>
        <DataField("addformsversion_id")> _
        <System.Runtime.Serialization.DataMember(name:="AddFormsVersionId", EmitDefaultValue:=False)> _
        Protected m_AddFormsVersionId As Integer

        <DataField("ratingversion_id")> _
        <System.Runtime.Serialization.DataMember(name:="RatingVersionId", EmitDefaultValue:=False)> _
        Protected m_RatingVersionId As Integer

        <DataField("underwritingversion_id")> _
        <System.Runtime.Serialization.DataMember(name:="UnderwritingVersionId", EmitDefaultValue:=False)> _
        Protected m_UnderwritingVersionId As Integer

        <DataField("version_id")> _
        <System.Runtime.Serialization.DataMember(name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer

        ''' <summary>
        ''' Read and written through UsedRenewalDates, not through a property named after this
        ''' field.
        ''' </summary>
        <DataField("is_renewal")> _
        <System.Runtime.Serialization.DataMember(name:="IsRenewal", EmitDefaultValue:=False)> _
        Protected m_IsRenewal As Boolean

        ''' <summary>
        ''' Empty in memory, but switched to its nothing state while the object is being written;
        ''' see the serialization callbacks at the end of the class.
        ''' </summary>
        <DataField("guaranteed_rate_period_eff_date")> _
        <System.Runtime.Serialization.DataMember(name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_GuaranteedRatePeriodEffectiveDate As InsDateTime

        <DataField("eff_date")> _
        <System.Runtime.Serialization.DataMember(name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime

        <DataField("is_rated")> _
        <System.Runtime.Serialization.DataMember(name:="IsRated", EmitDefaultValue:=False)> _
        Protected m_IsRated As Boolean

        ''' <summary>
        ''' Like m_LOBLoaded, this field has no DataField attribute and its setter passes False to
        ''' SetFieldValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="ShouldPackagePartBeDefaulted", EmitDefaultValue:=False)> _
        Protected m_ShouldPackagePartBeDefaulted As Boolean = False

        ''' <summary>
        ''' Starts as an empty LOB when the object is constructed, so the DetailStatusCode setter
        ''' can reach PolicyLevel and RiskLevel on a freshly built part.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="LOB", EmitDefaultValue:=False)> _
        Protected m_LOB As New LOB

        ''' <summary>
        ''' Has no initializer, so it stays Nothing until assigned; it is one of the two entries
        ''' registered in Children.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="PackagePartPolicy", EmitDefaultValue:=False)> _
        Protected m_PackagePartPolicy As PackagePartPolicy
#End Region

        'Dynamic Children handling.
        <NonSerialized()> _
        Private m_Children As Children(Of PackagePart)


        ''' <summary>
        ''' Matches the DataMember name of m_PackagePartNum, so a caller can find the unit number by
        ''' property name.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "PackagePartNum"
        End Function

        ''' <summary>
        ''' Matches the DataField column of m_PackagePartNum, the column form of the same unit
        ''' number.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "packagepart_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Returns the string representation of this object.
        ''' </summary>
        ''' <returns>PackagePart as a string</returns>
        Public Overrides Function ToString() As String
            ' Reads UnitNum rather than the field, so calling ToString on a new object creates its
            ' IdValue; a part with type 3 and version 7 ends in "PackagePartTypeId(3),
            ' VersionId(7)".
            Return String.Format("PackagePartNum({0}), PackagePartTypeId({1}), VersionId({2})",
                                    UnitNum, PackagePartTypeId, VersionId)
        End Function

        ''' <summary>
        ''' Only delegates to the base class, which lets this override also implement
        ''' IInsPolicyDetailObject.PolicyId.
        ''' </summary>
        Public Overrides Property PolicyId() As Integer Implements IInsPolicyDetailObject.PolicyId
            Get
                Return MyBase.PolicyId
            End Get
            Set(ByVal Value As Integer)
                MyBase.PolicyId = Value
            End Set
        End Property

        ''' <summary>
        ''' Same pass-through as PolicyId, so that the base value can implement
        ''' IInsPolicyDetailObject.PolicyImageNum.
        ''' </summary>
        Public Overrides Property PolicyImageNum() As Integer Implements IInsPolicyDetailObject.PolicyImageNum
            Get
                Return MyBase.PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                MyBase.PolicyImageNum = Value
            End Set
        End Property

        ''' <summary>
        ''' Creates an empty IdValue on first read, so callers never get Nothing back even when no
        ''' number was loaded or deserialized.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_PackagePartNum Is Nothing Then
                    m_PackagePartNum = New IdValue
                End If
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As IdValue)
                ' The change is recorded under "PackagePartNum", the data contract name, and not
                ' under "UnitNum".
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackagePartTypeId() As Integer
            Get
                Return m_PackagePartTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartTypeId, Value, "PackagePartTypeId", True)
            End Set
        End Property

        Public Property Cancelled() As Boolean
            Get
                Return m_Cancelled
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Cancelled, Value, "Cancelled", True)
            End Set
        End Property

        Public Property CoverageSuspended() As Boolean
            Get
                Return m_CoverageSuspended
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_CoverageSuspended, Value, "CoverageSuspended", True)
            End Set
        End Property

        ''' <summary>
        ''' One backing field serves both IStatusCode.StatusCode and
        ''' IInsPolicyDetailObject.DetailStatusCode. Only a property write starts the cascade below;
        ''' deserialization fills m_DetailStatusCode directly and leaves the subobjects as they were
        ''' read.
        ''' </summary>
        Public Property DetailStatusCode() As Integer Implements IStatusCode.StatusCode, Interfaces.IInsPolicyDetailObject.DetailStatusCode
            Get
                Return m_DetailStatusCode
            End Get
            Set(ByVal Value As Integer)
                ' Records the change on this part first; the copies below run on every set, even
                ' when the value is the same as before.
                SetFieldValue(m_DetailStatusCode, Value, "DetailStatusCode", True)
                'Update related DetailStatusCode for subobjects
                m_LOB.PolicyLevel.DetailStatusCode = Value
                ' Each collection is tested for Nothing before the loop, so a line of business
                ' that lacks a given risk type is skipped. An empty collection simply runs no
                ' iterations. A RiskLevel collection that has no loop here does not receive the
                ' status.
                If m_LOB.RiskLevel.Aircrafts IsNot Nothing Then
                    For Each aircraftItem As Aircraft In m_LOB.RiskLevel.Aircrafts
                        aircraftItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.Airports IsNot Nothing Then
                    For Each airportItem As Airport In m_LOB.RiskLevel.Airports
                        airportItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.Applicants IsNot Nothing Then
                    For Each applicantItem As Applicant In m_LOB.RiskLevel.Applicants
                        applicantItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.BusinessOwnersInformationOtherThanContractors IsNot Nothing Then
                    For Each businessOwnersInformationItem As BusinessOwnersInformationOtherThanContractors In m_LOB.RiskLevel.BusinessOwnersInformationOtherThanContractors
                        businessOwnersInformationItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.Drivers IsNot Nothing Then
                    For Each driverItem As Driver In m_LOB.RiskLevel.Drivers
                        driverItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.FarmLiabilities IsNot Nothing Then
                    For Each farmLiabilityItem As FarmLiability In m_LOB.RiskLevel.FarmLiabilities
                        farmLiabilityItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.LiabilityDetails IsNot Nothing Then
                    For Each liabilityDetailItem As LiabilityDetail In m_LOB.RiskLevel.LiabilityDetails
                        liabilityDetailItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.Locations IsNot Nothing Then
                    For Each locationItem As Location In m_LOB.RiskLevel.Locations
                        locationItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.MiscellaneousLiabilities IsNot Nothing Then
                    For Each miscellaneousLiabilityItem As MiscellaneousLiability In m_LOB.RiskLevel.MiscellaneousLiabilities
                        miscellaneousLiabilityItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.Motorcycles IsNot Nothing Then
                    For Each motorcycleItem As Motorcycle In m_LOB.RiskLevel.Motorcycles
                        motorcycleItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.Operators IsNot Nothing Then
                    ' Operator is a Visual Basic keyword, hence the brackets around the type name
                    ' and the underscore in the loop variable.
                    For Each operator_ As [Operator] In m_LOB.RiskLevel.Operators
                        operator_.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.Pilots IsNot Nothing Then
                    For Each pilotItem As Pilot In m_LOB.RiskLevel.Pilots
                        pilotItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.RecreationalVehicles IsNot Nothing Then
                    For Each recreationalVehicleItem As RecreationalVehicle In m_LOB.RiskLevel.RecreationalVehicles
                        recreationalVehicleItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.Vehicles IsNot Nothing Then
                    For Each vehicleItem As Vehicle In m_LOB.RiskLevel.Vehicles
                        vehicleItem.DetailStatusCode = Value
                    Next
                End If
                If m_LOB.RiskLevel.Watercrafts IsNot Nothing Then
                    For Each watercraftItem As Watercraft In m_LOB.RiskLevel.Watercrafts
                        watercraftItem.DetailStatusCode = Value
                    Next
                End If
            End Set
        End Property

        Public Property IsIndividuallyRated() As Boolean
            Get
                Return m_IsIndividuallyRated
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_IsIndividuallyRated, Value, "IsIndividuallyRated", True)
            End Set
        End Property

        ''' <summary>
        ''' Passes False as the last argument, unlike the column-bound properties, which pass True.
        ''' </summary>
        Public Property LOBLoaded() As Boolean
            Get
                Return m_LOBLoaded
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_LOBLoaded, Value, "LOBLoaded", False)
            End Set
        End Property

        Public Property AddFormsVersionId() As Integer Implements IObjWithVersions.AddFormsVersionId
            Get
                Return m_AddFormsVersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AddFormsVersionId, Value, "AddFormsVersionId", True)
            End Set
        End Property

        Public Property RatingVersionId() As Integer Implements IObjWithVersions.RatingVersionId
            Get
                Return m_RatingVersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RatingVersionId, Value, "RatingVersionId", True)
            End Set
        End Property

        Public Property UnderwritingVersionId() As Integer Implements IObjWithVersions.UnderwritingVersionId
            Get
                Return m_UnderwritingVersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UnderwritingVersionId, Value, "UnderwritingVersionId", True)
            End Set
        End Property

        Public Property VersionId() As Integer Implements IObjWithVersions.VersionId
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_VersionId, Value, "VersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements IObjWithUsedRenewalDates on top of the m_IsRenewal field.
        ''' </summary>
        Public Property UsedRenewalDates() As Boolean Implements IObjWithUsedRenewalDates.UsedRenewalDates
            Get
                Return m_IsRenewal
            End Get
            Set(ByVal Value As Boolean)
                ' The change is recorded as "IsRenewal", matching the field's DataMember name
                ' rather than this property's name.
                SetFieldValue(m_IsRenewal, Value, "IsRenewal", True)
            End Set
        End Property

        Public Property GuaranteedRatePeriodEffectiveDate() As InsDateTime
            Get
                Return m_GuaranteedRatePeriodEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_GuaranteedRatePeriodEffectiveDate, Value, "GuaranteedRatePeriodEffectiveDate", True)
            End Set
        End Property

        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        Public Property IsRated() As Boolean
            Get
                Return m_IsRated
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsRated, value, "IsRated", True)
            End Set
        End Property

        Public Property ShouldPackagePartBeDefaulted() As Boolean
            Get
                Return m_ShouldPackagePartBeDefaulted
            End Get
            Set(ByVal Value As Boolean)
                ' False here as well, matching LOBLoaded; the field is not bound to a column.
                SetFieldValue(m_ShouldPackagePartBeDefaulted, Value, "ShouldPackagePartBeDefaulted", False)
            End Set
        End Property

        ''' <summary>
        ''' Assigns directly without SetFieldValue, so replacing the LOB records no field change.
        ''' The new LOB is the one the DetailStatusCode setter will update next.
        ''' </summary>
        Public Property LOB() As LOB
            Get
                Return m_LOB
            End Get
            Set(ByVal Value As LOB)
                m_LOB = Value
            End Set
        End Property

        ''' <summary>
        ''' Direct assignment like LOB; Children uses this property as its setter for the
        ''' "PackagePartPolicy" entry.
        ''' </summary>
        Public Property PackagePartPolicy() As PackagePartPolicy
            Get
                Return m_PackagePartPolicy
            End Get
            Set(ByVal Value As PackagePartPolicy)
                m_PackagePartPolicy = Value
            End Set
        End Property

        ''' <summary>
        ''' Built on first access and cached. The field is NonSerialized, so after binary
        ''' deserialization it is Nothing again and is rebuilt here from MyBase.Children.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' Wraps the base class's children, so the entries inherited from the base
                    ' remain alongside the two added here.
                    m_Children = New Children(Of PackagePart)(MyBase.Children)
                    ' Each entry pairs a name with a getter and a setter lambda, so generic code
                    ' can read or replace PackagePartPolicy and LOB without knowing their types.
                    m_Children.Add(Of PackagePartPolicy)("PackagePartPolicy", Function(x As PackagePart) x.PackagePartPolicy, Sub(x As PackagePart, y As PackagePartPolicy) x.PackagePartPolicy = y)
                    m_Children.Add(Of LOB)("LOB", Function(x As PackagePart) x.LOB, Sub(x As PackagePart, y As LOB) x.LOB = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs before the data contract write. Each empty date is moved to its nothing state for
        ''' the duration of the write.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If m_GuaranteedRatePeriodEffectiveDate.IsEmpty() Then
                m_GuaranteedRatePeriodEffectiveDate.SetToNothing()
            End If
            If m_EffectiveDate.IsEmpty() Then
                m_EffectiveDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs after the write and returns any date left in its nothing state to empty. In memory,
        ''' both dates therefore hold empty rather than nothing between serializations.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_GuaranteedRatePeriodEffectiveDate.IsNothing() Then
                m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            End If
            If m_EffectiveDate.IsNothing() Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Applies the same rule after a read, because members missing from the input are left in
        ''' their nothing state.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_GuaranteedRatePeriodEffectiveDate.IsNothing() Then
                m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            End If
            If m_EffectiveDate.IsNothing() Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

    End Class ' PackagePart

End Namespace
