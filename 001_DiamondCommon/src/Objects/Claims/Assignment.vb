' Defines the data-contract objects for a claim assignment rule, the link rows that tie a rule to
' severities, loss types and states, and a per-user restriction row on a claim feature. Assignment
' holds scalar criteria, a point-value range, a set of Any and NoFilter flags, and eight child
' collections. Each link class defined here keeps the owning rule's id as a plain Int32. Scalar
' and single-object setters go through the inherited SetFieldValue2, while collection setters
' assign the field directly. The id, coverage-issue and collection members are created on first
' read. Paired serialization callbacks turn blank strings into Nothing before writing, then back
' into String.Empty after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims

    ''' <summary>
    ''' Represents a Claim Assignment.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="Assignment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("connection_company", "ClaimAssignment", "claimassignment_id")>
    Partial Public Class Assignment
        Inherits InsObject

#Region " Class Member Declarations "
        ''' <summary>
        ''' With EmitDefaultValue:=False a Nothing id is left out of the serialized data. The getter
        ''' below creates an IdValue on first read, so reading ClaimAssignmentId before serializing
        ''' makes this member appear in the output.
        ''' </summary>
        <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimassignment_id")>
        Protected m_ClaimAssignmentId As IdValue

        ''' <summary>
        ''' Typed as the ClaimAssigneeType enum; its zero value is dropped on serialization, and an
        ''' absent member deserializes back to zero.
        ''' </summary>
        <DataMember(Name:="ClaimAssigneeTypeId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimassigneetype_id")>
        Protected m_ClaimAssigneeTypeId As ClaimAssigneeType

        ''' <summary>
        ''' Zero is omitted from the data contract and is also what an absent member reads back as.
        ''' A zero here or in m_ClaimAppraiserId therefore looks the same to a receiver as a value
        ''' that was never sent.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimpersonnel_id", True)>
        Protected m_ClaimPersonnelId As Int32

        <DataMember(Name:="ClaimAppraiserId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimappraiser_id", True)>
        Protected m_ClaimAppraiserId As Int32

        ''' <summary>
        ''' Unlike m_Policies and m_ExternalAccountTypes, this string has no serialization callback.
        ''' An absent member comes back as Nothing rather than String.Empty.
        ''' </summary>
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        <Attributes.DataField("display_name", True)>
        Protected m_DisplayName As String

        ''' <summary>
        ''' Private, unlike the Protected fields around it, so derived classes reach it only through
        ''' the Policies property. The callbacks at the end of the class normalize it together with
        ''' m_ExternalAccountTypes.
        ''' </summary>
        <DataMember(Name:="Policies", EmitDefaultValue:=False)>
        <Attributes.DataField("policies", True)>
        Private m_Policies As String

        <DataMember(Name:="ExternalAccountTypes", EmitDefaultValue:=False)>
        <Attributes.DataField("external_account_types", True)>
        Private m_ExternalAccountTypes As String

        ''' <summary>
        ''' Both company ids are plain Int32 values, and zero is omitted on serialization like the
        ''' other Int32 members.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        <Attributes.DataField("company_id")>
        Protected m_CompanyId As Int32

        <DataMember(Name:="CompanyLOBId", EmitDefaultValue:=False)>
        <Attributes.DataField("companylob_id")>
        Protected m_CompanyLOBId As Int32

        ''' <summary>
        ''' Lower and upper bounds of a point range held as Decimal. A bound of 0 is omitted from
        ''' the serialized data, so a 0-to-0 range sends neither member and reads back as 0 and 0.
        ''' </summary>
        <DataMember(Name:="MinPointValue", EmitDefaultValue:=False)>
        <Attributes.DataField("claimtrackingtype_point_value_min")>
        Protected m_MinPointValue As Decimal

        <DataMember(Name:="MaxPointValue", EmitDefaultValue:=False)>
        <Attributes.DataField("claimtrackingtype_point_value_max")>
        Protected m_MaxPointValue As Decimal

        ''' <summary>
        ''' Level is an Int32 id; it follows the same omit-when-zero rule as the other ids.
        ''' </summary>
        <DataMember(Name:="Level", EmitDefaultValue:=False)>
        <Attributes.DataField("claimassignmentlevel_id")>
        Protected m_Level As Int32

        ''' <summary>
        ''' This and every following Boolean flag in Assignment is omitted when False and read back
        ''' as False when absent. A receiver therefore only sees the flags that are True.
        ''' </summary>
        <DataMember(Name:="AnySeverity", EmitDefaultValue:=False)>
        <Attributes.DataField("any_severity")>
        Protected m_AnySeverity As Boolean

        <DataMember(Name:="AnyTerritory", EmitDefaultValue:=False)>
        <Attributes.DataField("any_territory")>
        Protected m_AnyTerritory As Boolean

        <DataMember(Name:="AnyLoss", EmitDefaultValue:=False)>
        <Attributes.DataField("any_loss")>
        Protected m_AnyLoss As Boolean

        <DataMember(Name:="AnyTrackingType", EmitDefaultValue:=False)>
        <Attributes.DataField("any_trackingtype")>
        Protected m_AnyTrackingType As Boolean

        <DataMember(Name:="AnyStructureType", EmitDefaultValue:=False)>
        <Attributes.DataField("any_structuretype")>
        Protected m_AnyStructureType As Boolean

        <DataMember(Name:="NoTrackingType", EmitDefaultValue:=False)>
        <Attributes.DataField("handle_no_trackingtype")>
        Protected m_NoTrackingType As Boolean

        <DataMember(Name:="AnyState", EmitDefaultValue:=False)>
        <Attributes.DataField("any_state")>
        Protected m_AnyState As Boolean

        <DataMember(Name:="AnyCoverageCode", EmitDefaultValue:=False)>
        <Attributes.DataField("any_coverage")>
        Protected m_AnyCoverageCode As Boolean

        <DataMember(Name:="AnySubCoverageCode", EmitDefaultValue:=False)>
        <Attributes.DataField("any_subcoverage")>
        Protected m_AnySubCoverageCode As Boolean

        ''' <summary>
        ''' Set through the only scalar setter in Assignment that passes a property name and a flag
        ''' to SetFieldValue2; see CatastropheTypeId.
        ''' </summary>
        <DataMember(Name:="CatastropheTypeId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimassignmentcatastrophetype_id")>
        Protected m_CatastropheTypeId As Int32

        ''' <summary>
        ''' Has a DataMember but no DataField attribute, unlike the scalar fields above. The
        ''' property creates it on first read.
        ''' </summary>
        <DataMember(Name:="AssignmentClaimCoverageIssues", EmitDefaultValue:=False)>
        Protected m_AssignmentClaimCoverageIssues As AssignmentCoverageIssue

        <DataMember(Name:="NoFilterLosstypeCoverageAssignment", EmitDefaultValue:=False)>
        <Attributes.DataField("no_filter_losstype_coverage")>
        Protected m_NoFilterLosstypeCoverageAssignment As Boolean

        <DataMember(Name:="NoFilterSeverityCoverageAssignment", EmitDefaultValue:=False)>
        <Attributes.DataField("no_filter_severity_coverage")>
        Protected m_NoFilterSeverityCoverageAssignment As Boolean

        <DataMember(Name:="NoFilterTrackingTypeCoverageAssignment", EmitDefaultValue:=False)>
        <Attributes.DataField("no_filter_trackingtype_coverage")>
        Protected m_NoFilterTrackingTypeCoverageAssignment As Boolean

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Reading the id has a side effect: a Nothing field is replaced with a new IdValue, so the
        ''' getter never returns Nothing.
        ''' </summary>
        Public Property ClaimAssignmentId As IdValue
            Get
                If m_ClaimAssignmentId Is Nothing Then
                    m_ClaimAssignmentId = New IdValue
                End If
                Return m_ClaimAssignmentId
            End Get
            Set(value As IdValue)
                ' Whatever SetFieldValue2 leaves in the field, a Nothing there is replaced with a
                ' fresh IdValue on the next Get.
                SetFieldValue2(m_ClaimAssignmentId, value)
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored enum value as is; zero comes back for an assignment whose type was
        ''' never set or was not sent.
        ''' </summary>
        Public Property ClaimAssigneeTypeId As ClaimAssigneeType
            Get
                Return m_ClaimAssigneeTypeId
            End Get
            Set(value As ClaimAssigneeType)
                SetFieldValue2(m_ClaimAssigneeTypeId, value)
            End Set
        End Property

        Public Property ClaimPersonnelId As Int32
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimPersonnelId, value)
            End Set
        End Property

        Public Property ClaimAppraiserId As Int32
            Get
                Return m_ClaimAppraiserId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimAppraiserId, value)
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(value As String)
                SetFieldValue2(m_DisplayName, value)
            End Set
        End Property

        ''' <summary>
        ''' Returns the raw field. Between the OnSerializing and OnSerialized callbacks, a blank
        ''' value reads as Nothing instead of String.Empty.
        ''' </summary>
        Public Property [Policies] As String
            Get
                Return m_Policies
            End Get
            Set(value As String)
                SetFieldValue2(m_Policies, value)
            End Set
        End Property

        Public Property [ExternalAccountTypes] As String
            Get
                Return m_ExternalAccountTypes
            End Get
            Set(value As String)
                SetFieldValue2(m_ExternalAccountTypes, value)
            End Set
        End Property

        Public Property CompanyId As Int32
            Get
                Return m_CompanyId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_CompanyId, value)
            End Set
        End Property

        Public Property CompanyLOBId As Int32
            Get
                Return m_CompanyLOBId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_CompanyLOBId, value)
            End Set
        End Property

        Public Property MinPointValue As Decimal
            Get
                Return m_MinPointValue
            End Get
            Set(value As Decimal)
                SetFieldValue2(m_MinPointValue, value)
            End Set
        End Property

        Public Property MaxPointValue As Decimal
            Get
                Return m_MaxPointValue
            End Get
            Set(value As Decimal)
                SetFieldValue2(m_MaxPointValue, value)
            End Set
        End Property

        ''' <summary>
        ''' Level is bracketed, as are the flag properties below, so the name is used as an ordinary
        ''' identifier.
        ''' </summary>
        Public Property [Level] As Int32
            Get
                Return m_Level
            End Get
            Set(value As Int32)
                SetFieldValue2(m_Level, value)
            End Set
        End Property

        Public Property [AnySeverity] As Boolean
            Get
                Return m_AnySeverity
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_AnySeverity, value)
            End Set
        End Property

        Public Property [AnyTerritory] As Boolean
            Get
                Return m_AnyTerritory
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_AnyTerritory, value)
            End Set
        End Property

        Public Property [AnyLoss] As Boolean
            Get
                Return m_AnyLoss
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_AnyLoss, value)
            End Set
        End Property

        Public Property [AnyTrackingType] As Boolean
            Get
                Return m_AnyTrackingType
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_AnyTrackingType, value)
            End Set
        End Property

        Public Property [AnyStructureType] As Boolean
            Get
                Return m_AnyStructureType
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_AnyStructureType, value)
            End Set
        End Property

        Public Property [NoTrackingType] As Boolean
            Get
                Return m_NoTrackingType
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_NoTrackingType, value)
            End Set
        End Property

        Public Property [AnyState] As Boolean
            Get
                Return m_AnyState
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_AnyState, value)
            End Set
        End Property

        Public Property [AnyCoverageCode] As Boolean
            Get
                Return m_AnyCoverageCode
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_AnyCoverageCode, value)
            End Set
        End Property

        Public Property [AnySubCoverageCode] As Boolean
            Get
                Return m_AnySubCoverageCode
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_AnySubCoverageCode, value)
            End Set
        End Property

        ''' <summary>
        ''' The eight collection fields carry a DataMember but no DataField, so they travel with the
        ''' object without being tagged with a column name like the scalar fields. A Nothing
        ''' collection is omitted from the serialized data.
        ''' </summary>
        <DataMember(Name:="AssignmentSeverities", EmitDefaultValue:=False)>
        Protected m_AssignmentSeverities As InsCollection(Of AssignmentSeverity)
        ''' <summary>
        ''' Like the other collection properties, the getter creates an empty InsCollection when the
        ''' field is Nothing. This covers a freshly deserialized object whose AssignmentSeverities
        ''' member was absent.
        ''' </summary>
        Public Property AssignmentSeverities As InsCollection(Of AssignmentSeverity)
            Get
                If m_AssignmentSeverities Is Nothing Then
                    m_AssignmentSeverities = New InsCollection(Of AssignmentSeverity)
                End If
                Return m_AssignmentSeverities
            End Get
            Set(value As InsCollection(Of AssignmentSeverity))
                ' The collection setters store the reference directly instead of going through
                ' SetFieldValue2, so this object holds the caller's collection instance. Assigning
                ' Nothing just makes the next Get create a new empty one.
                m_AssignmentSeverities = value
            End Set
        End Property

        <DataMember(Name:="AssignmentTerritories", EmitDefaultValue:=False)>
        Protected m_AssignmentTerritories As InsCollection(Of AssignmentTerritory)
        Public Property AssignmentTerritories As InsCollection(Of AssignmentTerritory)
            Get
                If m_AssignmentTerritories Is Nothing Then
                    m_AssignmentTerritories = New InsCollection(Of AssignmentTerritory)
                End If
                Return m_AssignmentTerritories
            End Get
            Set(value As InsCollection(Of AssignmentTerritory))
                m_AssignmentTerritories = value
            End Set
        End Property

        <DataMember(Name:="AssignmentLossTypes", EmitDefaultValue:=False)>
        Protected m_AssignmentLossTypes As InsCollection(Of AssignmentLossType)
        ''' <summary>
        ''' Each AssignmentLossType item also carries a minimum and maximum vehicle value alongside
        ''' its loss-type id.
        ''' </summary>
        Public Property AssignmentLossTypes As InsCollection(Of AssignmentLossType)
            Get
                If m_AssignmentLossTypes Is Nothing Then
                    m_AssignmentLossTypes = New InsCollection(Of AssignmentLossType)
                End If
                Return m_AssignmentLossTypes
            End Get
            Set(value As InsCollection(Of AssignmentLossType))
                m_AssignmentLossTypes = value
            End Set
        End Property

        <DataMember(Name:="AssignmentStructureTypes", EmitDefaultValue:=False)>
        Protected m_AssignmentStructureTypes As InsCollection(Of AssignmentStructureType)
        Public Property AssignmentStructureTypes As InsCollection(Of AssignmentStructureType)
            Get
                If m_AssignmentStructureTypes Is Nothing Then
                    m_AssignmentStructureTypes = New InsCollection(Of AssignmentStructureType)
                End If
                Return m_AssignmentStructureTypes
            End Get
            Set(value As InsCollection(Of AssignmentStructureType))
                m_AssignmentStructureTypes = value
            End Set
        End Property

        <DataMember(Name:="AssignmentTrackingTypes", EmitDefaultValue:=False)>
        Protected m_AssignmentTrackingTypes As InsCollection(Of AssignmentTrackingType)
        Public Property AssignmentTrackingTypes As InsCollection(Of AssignmentTrackingType)
            Get
                If m_AssignmentTrackingTypes Is Nothing Then
                    m_AssignmentTrackingTypes = New InsCollection(Of AssignmentTrackingType)
                End If
                Return m_AssignmentTrackingTypes
            End Get
            Set(value As InsCollection(Of AssignmentTrackingType))
                m_AssignmentTrackingTypes = value
            End Set
        End Property

        <DataMember(Name:="AssignmentStates", EmitDefaultValue:=False)>
        Protected m_AssignmentStates As InsCollection(Of AssignmentState)
        ''' <summary>
        ''' Each AssignmentState item carries its own effective and expiration dates as well as the
        ''' state id.
        ''' </summary>
        Public Property AssignmentStates As InsCollection(Of AssignmentState)
            Get
                If m_AssignmentStates Is Nothing Then
                    m_AssignmentStates = New InsCollection(Of AssignmentState)
                End If
                Return m_AssignmentStates
            End Get
            Set(value As InsCollection(Of AssignmentState))
                m_AssignmentStates = value
            End Set
        End Property

        <DataMember(Name:="AssignmentCoverageCodes", EmitDefaultValue:=False)>
        Protected m_AssignmentCoverageCodes As InsCollection(Of AssignmentCoverageCode)
        Public Property AssignmentCoverageCodes As InsCollection(Of AssignmentCoverageCode)
            Get
                If m_AssignmentCoverageCodes Is Nothing Then
                    m_AssignmentCoverageCodes = New InsCollection(Of AssignmentCoverageCode)
                End If
                Return m_AssignmentCoverageCodes
            End Get
            Set(value As InsCollection(Of AssignmentCoverageCode))
                m_AssignmentCoverageCodes = value
            End Set
        End Property

        <DataMember(Name:="AssignmentSubCoverageCodes", EmitDefaultValue:=False)>
        Protected m_AssignmentSubCoverageCodes As InsCollection(Of AssignmentSubCoverageCode)
        Public Property AssignmentSubCoverageCodes As InsCollection(Of AssignmentSubCoverageCode)
            Get
                If m_AssignmentSubCoverageCodes Is Nothing Then
                    m_AssignmentSubCoverageCodes = New InsCollection(Of AssignmentSubCoverageCode)
                End If
                Return m_AssignmentSubCoverageCodes
            End Get
            Set(value As InsCollection(Of AssignmentSubCoverageCode))
                m_AssignmentSubCoverageCodes = value
            End Set
        End Property

        Public Property CatastropheTypeId As Int32
            Get
                Return m_CatastropheTypeId
            End Get
            Set(value As Int32)
                ' The only setter in Assignment that passes SetFieldValue2 a property name and
                ' True, in addition to the field and value. Every other setter here uses the
                ' two-argument form.
                SetFieldValue2(m_CatastropheTypeId, value, "CatastropheTypeId", True)
            End Set
        End Property

        Public Property AssignmentClaimCoverageIssues As AssignmentCoverageIssue
            Get
                If m_AssignmentClaimCoverageIssues Is Nothing Then
                    ' Created on first read, like the id and the collections, so callers can set
                    ' members on it without checking for Nothing.
                    m_AssignmentClaimCoverageIssues = New AssignmentCoverageIssue
                End If
                Return m_AssignmentClaimCoverageIssues
            End Get
            Set(value As AssignmentCoverageIssue)
                ' Unlike the collection setters, replacing this object goes through
                ' SetFieldValue2.
                SetFieldValue2(m_AssignmentClaimCoverageIssues, value)
            End Set
        End Property

        ''' <summary>
        ''' The three NoFilter flags sit beside the Any flags and are stored and serialized the same
        ''' way.
        ''' </summary>
        Public Property [NoFilterLosstypeCoverageAssignment] As Boolean
            Get
                Return m_NoFilterLosstypeCoverageAssignment
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_NoFilterLosstypeCoverageAssignment, value)
            End Set
        End Property

        Public Property [NoFilterSeverityCoverageAssignment] As Boolean
            Get
                Return m_NoFilterSeverityCoverageAssignment
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_NoFilterSeverityCoverageAssignment, value)
            End Set
        End Property

        Public Property [NoFilterTrackingTypeCoverageAssignment] As Boolean
            Get
                Return m_NoFilterTrackingTypeCoverageAssignment
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_NoFilterTrackingTypeCoverageAssignment, value)
            End Set
        End Property
#End Region

#Region " Event Handlers "
        ''' <summary>
        ''' Runs just before the object is written. If Policies or ExternalAccountTypes is empty or
        ''' only whitespace, it becomes Nothing so EmitDefaultValue:=False drops it. For example,
        ''' m_Policies = "   " is set to Nothing and not written, while "ABC" is written unchanged.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Policies) Then
                m_Policies = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ExternalAccountTypes) Then
                m_ExternalAccountTypes = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and restores both fields to String.Empty. As a result, a value of "
        ''' " ends as "" in memory once the object has been serialized. Without this step the object
        ''' would keep Nothing after every serialization.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Policies Is Nothing Then
                m_Policies = String.Empty
            End If
            If m_ExternalAccountTypes Is Nothing Then
                m_ExternalAccountTypes = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' An absent member leaves the field Nothing on the receiving side. Replacing it with
        ''' String.Empty here means a round trip of "   " or "" yields "", and callers of Policies
        ''' and ExternalAccountTypes get a non-Nothing string after deserialization.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Policies Is Nothing Then
                m_Policies = String.Empty
            End If
            If m_ExternalAccountTypes Is Nothing Then
                m_ExternalAccountTypes = String.Empty
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Link row between an assignment and a claim severity. The DataTable attribute names the link
    ''' table, then an empty string, then the claimassignment_id and claimseverity_id columns that
    ''' match the two id fields below.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="AssignmentSeverity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("connection_company", "ClaimAssignmentClaimSeverityLink", "", "claimassignment_id", "claimseverity_id")>
    Public Class AssignmentSeverity
        Inherits InsObject

#Region " Class Member Declarations "
        ''' <summary>
        ''' A plain Int32 here, whereas Assignment keeps its own id as an IdValue; 0 is omitted on
        ''' serialization.
        ''' </summary>
        <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimassignment_id")>
        Protected m_ClaimAssignmentId As Int32

        <DataMember(Name:="ClaimSeverityId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimseverity_id")>
        Protected m_ClaimSeverityId As Int32

        ''' <summary>
        ''' Normalized by the callbacks at the end of the class in the same way as Assignment's
        ''' Policies: blank becomes Nothing for writing, then String.Empty afterwards.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        <Attributes.DataField("dscr", True)>
        Protected m_Description As String
#End Region

#Region " Public Properties "
        Public Property ClaimAssignmentId As Int32
            Get
                Return m_ClaimAssignmentId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimAssignmentId, value)
            End Set
        End Property

        ''' <summary>
        ''' The severity id is the second key column of the link; like the assignment id, a zero
        ''' value is not written.
        ''' </summary>
        Public Property ClaimSeverityId As Int32
            Get
                Return m_ClaimSeverityId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimSeverityId, value)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue2(m_Description, value)
            End Set
        End Property
#End Region

#Region " Event Handlers "
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Link row between an assignment and a claim loss type. It uses the same DataTable layout as
    ''' AssignmentSeverity and adds a vehicle-value range.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="AssignmentLossType", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("connection_company", "ClaimAssignmentClaimLossTypeLink", "", "claimassignment_id", "claimlosstype_id")>
    Public Class AssignmentLossType
        Inherits InsObject

#Region " Class Member Declarations "
        <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimassignment_id")>
        Protected m_ClaimAssignmentId As Int32

        <DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimlosstype_id")>
        Protected m_ClaimLossTypeId As Int32

        ''' <summary>
        ''' The maximum is declared before the minimum. Both are Int32, and a 0 bound is omitted on
        ''' serialization, so an absent bound reads back as 0.
        ''' </summary>
        <DataMember(Name:="MaxVehicleValue", EmitDefaultValue:=False)>
        <Attributes.DataField("max_vehicle_value")>
        Protected m_MaxVehicleValue As Int32

        <DataMember(Name:="MinVehicleValue", EmitDefaultValue:=False)>
        <Attributes.DataField("min_vehicle_value")>
        Protected m_MinVehicleValue As Int32

        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        <Attributes.DataField("dscr", True)>
        Protected m_Description As String
#End Region

#Region " Public Properties "
        Public Property ClaimAssignmentId As Int32
            Get
                Return m_ClaimAssignmentId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimAssignmentId, value)
            End Set
        End Property

        Public Property ClaimLossTypeId As Int32
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimLossTypeId, value)
            End Set
        End Property

        Public Property MaxVehicleValue As Int32
            Get
                Return m_MaxVehicleValue
            End Get
            Set(value As Int32)
                SetFieldValue2(m_MaxVehicleValue, value)
            End Set
        End Property

        Public Property MinVehicleValue As Int32
            Get
                Return m_MinVehicleValue
            End Get
            Set(value As Int32)
                SetFieldValue2(m_MinVehicleValue, value)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue2(m_Description, value)
            End Set
        End Property
#End Region

#Region " Event Handlers "
        ''' <summary>
        ''' Same blank-to-Nothing step as in AssignmentSeverity, applied only to Description.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Link row between an assignment and a state, extended with an effective date, an expiration
    ''' date and a description.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="AssignmentState", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("connection_company", "ClaimAssignmentStateLink", "", "claimassignment_id", "state_id")>
    Public Class AssignmentState
        Inherits InsObject

#Region " Class Member Declarations "
        <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimassignment_id")>
        Protected m_ClaimAssignmentId As Int32

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        <Attributes.DataField("state_id")>
        Protected m_StateId As Int32

        ''' <summary>
        ''' Both dates are InsDateTime values that the callbacks below switch between two states
        ''' around serialization, in the same way they handle Description.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        <Attributes.DataField("effective_date")>
        Protected m_EffectiveDate As InsDateTime

        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        <Attributes.DataField("expiration_date")>
        Protected m_ExpirationDate As InsDateTime

        ''' <summary>
        ''' Has a DataMember but no DataField attribute, unlike the Description fields of the other
        ''' link classes.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
#End Region

#Region " Public Properties "
        Public Property ClaimAssignmentId As Int32
            Get
                Return m_ClaimAssignmentId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimAssignmentId, value)
            End Set
        End Property

        Public Property StateId As Int32
            Get
                Return m_StateId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_StateId, value)
            End Set
        End Property

        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue2(m_EffectiveDate, value)
            End Set
        End Property

        Public Property ExpirationDate As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue2(m_ExpirationDate, value)
            End Set
        End Property
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue2(m_Description, value)
            End Set
        End Property
#End Region

#Region " Event Handlers "
        ''' <summary>
        ''' Before writing, blank Description becomes Nothing. Each date whose IsEmpty is true gets
        ''' SetToNothing, so the write sees the same kind of value for an empty date as for a blank
        ''' string.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If m_EffectiveDate.IsEmpty Then
                m_EffectiveDate.SetToNothing()
            End If
            If m_ExpirationDate.IsEmpty Then
                m_ExpirationDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' After writing, the steps are reversed: Nothing becomes String.Empty, and a date whose
        ''' IsNothing is true gets SetToEmpty. The in-memory object is then left as callers expect.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' The receiving side applies the same reversal, so dates and Description that were dropped
        ''' reach callers after SetToEmpty or as String.Empty.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Represents Claim Personnel User Restrict.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="ClaimPersonnelUserRestrict", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("connection_company", "ClaimControlUsersRestrict", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "users_id")>
    Public Class PersonnelUserRestrict
        Inherits InsObject
#Region " Class Member Declarations "
        ''' <summary>
        ''' Fields are Private, so derived classes use the properties. The four Int32 fields match,
        ''' in order, the four columns listed after the empty string in this class's DataTable
        ''' attribute.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimcontrol_id")>
        Private m_ClaimControlId As Int32

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        <Attributes.DataField("claimant_num")>
        Private m_ClaimantNum As Int32

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        <Attributes.DataField("claimfeature_num")>
        Private m_ClaimFeatureNum As Int32

        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        <Attributes.DataField("users_id")>
        Private m_UsersId As Int32

        ''' <summary>
        ''' No DataField, and this class defines no serialization callbacks. An absent UserName
        ''' therefore comes back as Nothing rather than String.Empty.
        ''' </summary>
        <DataMember(Name:="UserName", EmitDefaultValue:=False)>
        Private m_UserName As String
#End Region

#Region " Public Properties "

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimControlId, value)
            End Set
        End Property

        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimantNum, value)
            End Set
        End Property

        Public Property ClaimFeatureNum As Int32
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimFeatureNum, value)
            End Set
        End Property

        Public Property UsersId As Int32
            Get
                Return m_UsersId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_UsersId, value)
            End Set
        End Property

        ''' <summary>
        ''' Returns the raw field, so callers must allow for Nothing after deserialization.
        ''' </summary>
        Public Property UserName As String
            Get
                Return m_UserName
            End Get
            Set(value As String)
                SetFieldValue2(m_UserName, value)
            End Set
        End Property
#End Region

    End Class
End Namespace
