' Defines serializable policy data objects: a pilot on a policy image, a major peril recorded for
' a policy image, and a rated fee. Each class pairs protected backing fields with public
' properties. Each field carries a column name for table mapping and a data-contract member name
' for service transfer. Every setter passes the change, with a property name, through the
' inherited SetFieldValue helper. Pilot also exposes its child collections, five of them tied to
' link tables, and creates each collection on first read so callers never receive Nothing. It
' registers seven of them in a lazily built Children map that extends the base object's map.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects.Policy
    ''' <summary>
    ''' KnownType lists the concrete child types the data-contract serializer may meet inside a
    ''' Pilot graph. The DataTable attribute names policy_id, policyimage_num and pilot_num as the
    ''' key columns, so one row is one pilot on one policy image.
    ''' </summary>
    <Serializable()>
    <KnownType(GetType(Coverage))>
    <KnownType(GetType(AccidentViolation))>
    <KnownType(GetType(Modifier))>
    <KnownType(GetType(PilotHistory))>
    <KnownType(GetType(Condition))>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "Pilot")>
    <DataTable("Connection_Company", "Pilot", "", "policy_id", "policyimage_num", "pilot_num")>
    <Entity("PilotNameLink", "", "", "", False, False, True, True, False)>
    Public Class Pilot
        Inherits Diamond.Common.Objects.InsPolicyEntity
        Implements IPDetObjWithModifiers, IPDetObjWithAddedDeletedImageNum, IPDetObjWithDisplayNum, IPDetObjWithPackageUnitNum, IPDetObjWithCoverages

#Region " Interface members "

        ''' <summary>
        ''' Returns the property name that holds this object's own unit number. It must match the
        ''' DataMember name of m_PilotNum and the name UnitNum passes to SetFieldValue, which are
        ''' both "PilotNum".
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "PilotNum"
        End Function

        ''' <summary>
        ''' Column counterpart of ParentUnitNumPropertyName. It must equal the DataField on
        ''' m_PilotNum and the third key column in the class DataTable attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "pilot_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Reads Coverages through the property rather than the field, so a pilot with no coverages
        ''' passes an empty collection instead of Nothing to the shared helper.
        ''' </summary>
        Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
            Return InsObjectBase.GenerateCoverageCodeIds(Me.Coverages)
        End Function

#End Region

#Region " Property Declaration  "
        ''' <summary>
        ''' Backing field for UnitNum. It is reached by the property name "PilotNum" rather than
        ''' "UnitNum", and that name is what the interface methods above report.
        ''' </summary>
        <DataField("pilot_num")>
        <DataMember(name:="PilotNum", EmitDefaultValue:=False)>
        Protected m_PilotNum As IdValue
        ''' <summary>
        ''' EmitDefaultValue False applies to every member here. A value equal to its type default,
        ''' such as 0 hours, False or Nothing, is left out of the serialized data and comes back as
        ''' that same default.
        ''' </summary>
        <DataField("pilot_display_num")>
        <DataMember(name:="PilotDisplayNum", EmitDefaultValue:=False)>
        Protected m_PilotDisplayNum As Integer
        <DataField("total_hours")>
        <DataMember(name:="TotalHours", EmitDefaultValue:=False)>
        Protected m_totalhours As Integer
        <DataField("packagepart_num")>
        <DataMember(name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_packagepartnum As Integer
        ''' <summary>
        ''' Stored as a whole number, so any fractional premium assigned elsewhere is lost before it
        ''' reaches this field.
        ''' </summary>
        <DataField("premium_full_term")>
        <DataMember(name:="PremiumFullTerm", EmitDefaultValue:=False)>
        Protected m_premiumfullterm As Integer
        <DataField("package_unit_num")>
        <DataMember(name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue
        ''' <summary>
        ''' Together with DeletedImageNum, records the policy image numbers on which this pilot was
        ''' added and removed.
        ''' </summary>
        <DataField("added_policyimage_num")>
        <DataMember(name:="AddedImageNum", EmitDefaultValue:=False)>
        Protected m_AddedImageNum As Integer
        <DataField("deleted_policyimage_num")>
        <DataMember(name:="DeletedImageNum", EmitDefaultValue:=False)>
        Protected m_DeletedImageNum As Integer
        <DataField("eff_date")>
        <DataMember(name:="EffDate", EmitDefaultValue:=False)>
        Protected m_EffDate As InsDateTime
        ''' <summary>
        ''' No DataField, so this value travels with the data contract but is not mapped to a Pilot
        ''' table column.
        ''' </summary>
        <DataMember(name:="DisableAgentDeletion", EmitDefaultValue:=False)>
        Protected m_DisableAgentDeletion As Boolean
        <DataField("pilotcertificationtype_id")>
        <DataMember(name:="CertTypeId", EmitDefaultValue:=False)>
        Protected m_CertTypeId As Integer
        ''' <summary>
        ''' Data-contract only, like DisableAgentDeletion. This flag is separate from the
        ''' AccidentViolations collection declared further down, which differs by a single letter in
        ''' its name.
        ''' </summary>
        <DataMember(name:="AccidentsViolations", EmitDefaultValue:=False)>
        Protected m_AccidentsViolations As Boolean
        <DataField("open_pilot_clause")>
        <DataMember(name:="OpenPilot", EmitDefaultValue:=False)>
        Protected m_OpenPilot As Boolean
        ''' <summary>
        ''' Transferred in the data contract but not column-mapped. The getter returns it as is, so
        ''' it stays Nothing until something is assigned.
        ''' </summary>
        <DataMember(name:="FilingInformation", EmitDefaultValue:=False)>
        Protected m_FilingInformation As FilingInfo
        ''' <summary>
        ''' No DataField, unlike CertTypeId, so it is carried only in serialized data.
        ''' </summary>
        <DataMember(name:="PilotExcludeTypeId", EmitDefaultValue:=False)>
        Protected m_PilotExcludeTypeId As Integer
        <DataField("medical_certification_date")>
        <DataMember(name:="MedDate", EmitDefaultValue:=False)>
        Protected m_MedDate As InsDateTime
        <DataField("biennial_flight_review_date")>
        <DataMember(name:="BFRDate", EmitDefaultValue:=False)>
        Protected m_BFRDate As InsDateTime
        <DataField("has_medical_waiver")>
        <DataMember(name:="MedWaiver", EmitDefaultValue:=False)>
        Protected m_MedWaiver As Boolean
        <DataField("has_driving_while_influenced")>
        <DataMember(name:="DWI", EmitDefaultValue:=False)>
        Protected m_DWI As Boolean
        <DataField("has_arrests")>
        <DataMember(name:="Arrests", EmitDefaultValue:=False)>
        Protected m_Arrests As Boolean
        <DataField("has_claims")>
        <DataMember(name:="Claims", EmitDefaultValue:=False)>
        Protected m_Claims As Boolean
        <DataField("last_flight_history_date")>
        <DataMember(name:="LastPFH", EmitDefaultValue:=False)>
        Protected m_LastPFH As InsDateTime
        ''' <summary>
        ''' NonSerialized keeps the child registry out of binary serialization. After
        ''' deserialization the field is Nothing and the Children property rebuilds it on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of Pilot)
        ''' <summary>
        ''' None of the collection fields have a DataField. Five of them are linked to tables
        ''' through LinkTable attributes on their properties, and the rest travel only in the data
        ''' contract.
        ''' </summary>
        <DataMember(Name:="AccidentViolations", EmitDefaultValue:=False)>
        Protected m_AccidentViolations As InsCollection(Of AccidentViolation)
        <DataMember(Name:="PilotAircraftUseAssignments", EmitDefaultValue:=False)>
        Protected m_AircraftUseAssignments As InsCollection(Of AircraftUse)
        <DataMember(Name:="Certifications", EmitDefaultValue:=False)>
        Protected m_Certifications As InsCollection(Of Certification)
        <DataMember(Name:="Conditions", EmitDefaultValue:=False)>
        Protected m_Conditions As InsCollection(Of Condition)
        <DataMember(Name:="CoverageRatingVersions", EmitDefaultValue:=False)>
        Protected m_CoverageRatingVersions As InsCollection(Of CoverageRatingVersion)
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        <DataMember(Name:="FilingHistories", EmitDefaultValue:=False)>
        Protected m_FilingHistories As InsCollection(Of FilingHistory)
        <DataMember(Name:="LossHistories", EmitDefaultValue:=False)>
        Protected m_LossHistories As InsCollection(Of LossHistory)
        <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
        Protected m_Modifiers As InsCollection(Of Modifier)
        <DataMember(Name:="PilotHistories", EmitDefaultValue:=False)>
        Protected m_PilotHistories As InsCollection(Of PilotHistory)

#End Region

#Region " Property Interface "
        ''' <summary>
        ''' Exposes m_PilotNum under the interface name. The getter assigns a fresh IdValue when the
        ''' field is Nothing, so reading UnitNum on a new pilot never returns Nothing and stores the
        ''' new instance.
        ''' </summary>
        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                If Me.m_PilotNum Is Nothing Then
                    Me.m_PilotNum = New IdValue()
                End If
                Return Me.m_PilotNum
            End Get
            Set(ByVal value As IdValue)
                ' The name "PilotNum" is passed rather than "UnitNum", matching the field's
                ' DataMember name.
                Me.SetFieldValue(Of IdValue)(Me.m_PilotNum, value, "PilotNum")
            End Set
        End Property

        ''' <summary>
        ''' Implements the interface display number. It is stored separately from UnitNum, so the
        ''' two can differ.
        ''' </summary>
        Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_PilotDisplayNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PilotDisplayNum, value, "PilotDisplayNum")
            End Set
        End Property
        ''' <summary>
        '''  NULL
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>Data Type: INT</remarks>
        Public Property TotalHours() As Integer
            Get
                Return m_totalhours
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_totalhours, Value, "TotalHours")
            End Set
        End Property
        ''' <summary>
        '''  NULL
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>Data Type: INT</remarks>
        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_packagepartnum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_packagepartnum, Value, "PackagePartNum")
            End Set
        End Property

        ''' <summary>
        ''' Not part of any implemented interface. It is column-mapped to premium_full_term and
        ''' serialized as an integer.
        ''' </summary>
        Public Property PremiumFullTerm() As Integer
            Get
                Return m_premiumfullterm
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_premiumfullterm, Value, "PremiumFullTerm")
            End Set
        End Property

        ''' <summary>
        ''' Lazily creates its IdValue on read, the same way UnitNum does.
        ''' </summary>
        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If Me.m_PackageUnitNum Is Nothing Then
                    Me.m_PackageUnitNum = New IdValue()
                End If
                Return Me.m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_PackageUnitNum, value, "PackageUnitNum")
            End Set
        End Property

        ''' <summary>
        ''' Added and deleted image numbers default to 0 when unset. With EmitDefaultValue False, a
        ''' 0 is omitted from serialized data.
        ''' </summary>
        Public Property AddedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AddedImageNum, value, "AddedImageNum")
            End Set
        End Property

        Public Property DeletedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DeletedImageNum, value, "DeletedImageNum")
            End Set
        End Property

        ''' <summary>
        ''' Unlike the IdValue properties, the date getters here return the field directly, so
        ''' EffDate can be Nothing on a new pilot.
        ''' </summary>
        Public Property EffDate() As InsDateTime
            Get
                Return m_EffDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_EffDate, Value, "EffDate")
            End Set
        End Property

        ''' <summary>
        ''' Carried only in serialized data, so a value set here does not go to the Pilot table
        ''' through the DataTable mapping.
        ''' </summary>
        Public Property DisableAgentDeletion() As Boolean
            Get
                Return m_DisableAgentDeletion
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_DisableAgentDeletion, Value, "DisableAgentDeletion")
            End Set
        End Property

        ''' <summary>
        ''' Column pilotcertificationtype_id. It is distinct from the Certifications collection,
        ''' which is linked through its own table.
        ''' </summary>
        Public Property CertTypeId() As Integer
            Get
                Return m_CertTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_CertTypeId, Value, "CertTypeId")
            End Set
        End Property
        ''' <summary>
        ''' Age of oldest record if Any Flag. May not be reported as specific dates.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AccidentsViolations() As Boolean
            Get
                Return m_AccidentsViolations
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_AccidentsViolations, Value, "AccidentsViolations")
            End Set
        End Property

        Public Property OpenPilot() As Boolean
            Get
                Return m_OpenPilot
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_OpenPilot, Value, "OpenPilot")
            End Set
        End Property

        ''' <summary>
        ''' The first array lists the link table's key columns, joining policy, image and pilot
        ''' numbers to a modifier number. The second array lists the extra columns kept per link
        ''' row.
        ''' </summary>
        <LinkTable("PilotModifierLink", New String() {"policy_id", "policyimage_num", "pilot_num", "modifier_num"},
                   New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Overloads Property Modifiers As InsCollection(Of Modifier) Implements IPDetObjWithModifiers.Modifiers
            Get
                ' Reading the property on a new pilot stores an empty collection. Later reads
                ' return that same instance, so items added to it stay on the pilot.
                If Me.m_Modifiers Is Nothing Then
                    Me.m_Modifiers = New InsCollection(Of Modifier)
                End If

                Return Me.m_Modifiers
            End Get
            Set(ByVal value As InsCollection(Of Modifier))
                Me.SetFieldValue(Of InsCollection(Of Modifier))(Me.m_Modifiers, value, "Modifiers")
            End Set
        End Property

        ''' <summary>
        ''' Could Be Accessed Through Vehicle Or LOB Level
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <LinkTable("PilotAircraftUseAssignment", New String() {"policy_id", "policyimage_num", "aircraft_num", "aircraftusetype_id", "pilot_num"},
                   New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})>
        Public Overloads Property PilotAircraftUseAssignments() As InsCollection(Of AircraftUse)
            Get
                ' The link key here is aircraft_num, aircraftusetype_id and pilot_num, so each row
                ' assigns this pilot to one use type of one aircraft. Unlike the other link
                ' tables, this one has no packagepart_num column.
                If Me.m_AircraftUseAssignments Is Nothing Then
                    Me.m_AircraftUseAssignments = New InsCollection(Of AircraftUse)
                End If
                Return Me.m_AircraftUseAssignments
            End Get
            Set(ByVal Value As InsCollection(Of AircraftUse))
                ' The name passed is "AircraftUses", not the DataMember name
                ' PilotAircraftUseAssignments. It matches the key this collection is registered
                ' under in Children, so any rename must keep those two in step.
                SetFieldValue(Of InsCollection(Of AircraftUse))(m_AircraftUseAssignments, Value, "AircraftUses")
            End Set
        End Property


        ''' <summary>
        ''' Different Licenses and Ratings
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <LinkTable("PilotCertificationLink", New String() {"policy_id", "policyimage_num", "pilot_num", "certification_num"},
                   New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Overloads Property Certifications() As InsCollection(Of Certification)
            Get
                ' Lazily created like the other collections. The first read on a new pilot returns
                ' an empty collection, never Nothing.
                If Me.m_Certifications Is Nothing Then
                    Me.m_Certifications = New InsCollection(Of Certification)
                End If
                Return Me.m_Certifications
            End Get
            Set(ByVal Value As InsCollection(Of Certification))
                SetFieldValue(Of InsCollection(Of Certification))(m_Certifications, Value, "Certifications")
            End Set
        End Property

        ''' <summary>
        ''' Use COVERAGE_EXPOSURE_ID to determine scope
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <LinkTable("PilotCoverageLink", New String() {"policy_id", "policyimage_num", "pilot_num", "coverage_num"},
                   New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "packagepart_num", "pcadded_date", "last_modified_date"})>
        <CoverageExposure(CoverageExposureID.Pilot)>
        Public Overloads Property Coverages() As InsCollection(Of Coverage)
            Get
                ' This link table is the only one that also stores coveragecode_id per row. The
                ' CoverageExposure attribute marks these as pilot-level coverages.
                If Me.m_Coverages Is Nothing Then
                    Me.m_Coverages = New InsCollection(Of Coverage)
                End If
                Return Me.m_Coverages
            End Get
            Set(ByVal Value As InsCollection(Of Coverage))
                SetFieldValue(Of InsCollection(Of Coverage))(m_Coverages, Value, "Coverages")
            End Set
        End Property
        ''' <summary>
        ''' Rating version
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Property CoverageRatingVersions() As InsCollection(Of CoverageRatingVersion)
            Get
                ' Has no LinkTable attribute and is not registered in Children, so it is only
                ' carried as a data-contract member.
                If m_CoverageRatingVersions Is Nothing Then
                    m_CoverageRatingVersions = New InsCollection(Of CoverageRatingVersion)
                End If
                Return m_CoverageRatingVersions
            End Get
            Set(ByVal Value As InsCollection(Of CoverageRatingVersion))
                SetFieldValue(Of InsCollection(Of CoverageRatingVersion))(m_CoverageRatingVersions, Value, "CoverageRatingVersions")
            End Set
        End Property

        ''' <summary>
        ''' Plain pass-through with no lazy creation, unlike the collection properties.
        ''' </summary>
        Public Property FilingInformation() As FilingInfo
            Get
                Return m_FilingInformation
            End Get
            Set(ByVal Value As FilingInfo)
                SetFieldValue(Of FilingInfo)(m_FilingInformation, Value, "FilingInformation")
            End Set
        End Property

        ''' <summary>
        ''' SR -22, F-1 and proof-of-loss forms
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Property FilingHistories() As InsCollection(Of FilingHistory)
            Get
                ' Lazily created. Like CoverageRatingVersions, it has no LinkTable attribute and
                ' no entry in Children.
                If m_FilingHistories Is Nothing Then
                    m_FilingHistories = New InsCollection(Of FilingHistory)
                End If
                Return m_FilingHistories
            End Get
            Set(ByVal Value As InsCollection(Of FilingHistory))
                SetFieldValue(Of InsCollection(Of FilingHistory))(m_FilingHistories, Value, "FilingHistories")
            End Set
        End Property


        ''' <summary>
        ''' Registered in Children under "AccidentViolations" and named as a KnownType, yet it has
        ''' no LinkTable attribute.
        ''' </summary>
        Public Overloads Property AccidentViolations() As InsCollection(Of AccidentViolation)
            Get
                If m_AccidentViolations Is Nothing Then
                    m_AccidentViolations = New InsCollection(Of AccidentViolation)
                End If
                Return m_AccidentViolations
            End Get
            Set(ByVal Value As InsCollection(Of AccidentViolation))
                SetFieldValue(Of InsCollection(Of AccidentViolation))(m_AccidentViolations, Value, "AccidentViolations")
            End Set
        End Property

        ''' <summary>
        ''' Lazily created and registered in Children under "PilotHistories". PilotHistory is
        ''' declared as a KnownType for serialization.
        ''' </summary>
        Public Overloads Property PilotHistories() As InsCollection(Of PilotHistory)
            Get
                If m_PilotHistories Is Nothing Then
                    m_PilotHistories = New InsCollection(Of PilotHistory)
                End If
                Return m_PilotHistories
            End Get
            Set(ByVal Value As InsCollection(Of PilotHistory))
                SetFieldValue(Of InsCollection(Of PilotHistory))(m_PilotHistories, Value, "PilotHistories")
            End Set
        End Property

        ''' <summary>
        ''' Accidents that names the pilot.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <LinkTable("PilotLossHistoryLink", New String() {"policy_id", "policyimage_num", "losshistory_num", "pilot_num"},
                   New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Overloads Property LossHistories() As InsCollection(Of LossHistory)
            Get
                ' The link key lists losshistory_num before pilot_num, the reverse of the other
                ' link tables' order. This collection is not among the entries built in Children.
                If Me.m_LossHistories Is Nothing Then
                    Me.m_LossHistories = New InsCollection(Of LossHistory)
                End If
                Return Me.m_LossHistories
            End Get
            Set(ByVal Value As InsCollection(Of LossHistory))
                SetFieldValue(Of InsCollection(Of LossHistory))(Me.m_LossHistories, Value, "LossHistories")
            End Set
        End Property

        ''' <summary>
        ''' Integer id stored with no column mapping. 0, the default, is omitted when serialized.
        ''' </summary>
        Public Property PilotExcludeTypeId As Integer
            Get
                Return m_PilotExcludeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PilotExcludeTypeId, value, "PilotExcludeTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Column medical_certification_date. It may be Nothing until set, because the getter does
        ''' not create a value.
        ''' </summary>
        Public Property MedDate() As InsDateTime
            Get
                Return m_MedDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_MedDate, Value, "MedDate")
            End Set
        End Property

        Public Property BFRDate() As InsDateTime
            Get
                Return m_BFRDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_BFRDate, Value, "BFRDate")
            End Set
        End Property

        ''' <summary>
        ''' The four Boolean flags from here to Claims map to has_* columns and read False when
        ''' unset.
        ''' </summary>
        Public Property MedWaiver() As Boolean
            Get
                Return m_MedWaiver
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_MedWaiver, Value, "MedWaiver")
            End Set
        End Property

        Public Property DWI() As Boolean
            Get
                Return m_DWI
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_DWI, Value, "DWI")
            End Set
        End Property

        Public Property Arrests() As Boolean
            Get
                Return m_Arrests
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_Arrests, Value, "Arrests")
            End Set
        End Property

        Public Property Claims() As Boolean
            Get
                Return m_Claims
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_Claims, Value, "Claims")
            End Set
        End Property

        ''' <summary>
        ''' Column last_flight_history_date. It is returned directly and may be Nothing.
        ''' </summary>
        Public Property LastPFH() As InsDateTime
            Get
                Return m_LastPFH
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_LastPFH, Value, "LastPFH")
            End Set
        End Property

        ''' <summary>
        ''' Lazily created. Condition is a KnownType and is registered in Children, but this
        ''' property has no LinkTable attribute.
        ''' </summary>
        Public Overloads Property Conditions() As InsCollection(Of Condition)
            Get
                If Me.m_Conditions Is Nothing Then
                    Me.m_Conditions = New InsCollection(Of Condition)
                End If

                Return Me.m_Conditions
            End Get
            Set(ByVal value As InsCollection(Of Condition))
                Me.SetFieldValue(Of InsCollection(Of Condition))(Me.m_Conditions, value, "Conditions")
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Builds a typed child registry once per instance. It seeds the registry with the base
        ''' class's children, then adds seven named collections, each paired with a getter and a
        ''' setter lambda.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Diamond.Common.Objects.Children
            Get
                If m_Children Is Nothing Then
                    ' Passing MyBase.Children makes the base object's children part of the Pilot
                    ' registry before the Pilot-specific entries are added.
                    m_Children = New Children(Of Pilot)(MyBase.Children)
                    ' Each entry pairs a key with a reader and an assigner. For example,
                    ' "Modifiers" reads x.Modifiers, which creates it if needed, and assigns
                    ' x.Modifiers = y. That assignment goes through SetFieldValue just as a direct
                    ' property set does.
                    m_Children.Add(Of InsCollection(Of Modifier))("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                    ' The key "AircraftUses" differs from the property name
                    ' PilotAircraftUseAssignments but equals the name its setter passes to
                    ' SetFieldValue.
                    m_Children.Add(Of InsCollection(Of AircraftUse))("AircraftUses", Function(x) x.PilotAircraftUseAssignments, Sub(x, y) x.PilotAircraftUseAssignments = y)
                    m_Children.Add(Of InsCollection(Of Certification))("Certifications", Function(x) x.Certifications, Sub(x, y) x.Certifications = y)
                    m_Children.Add(Of InsCollection(Of AccidentViolation))("AccidentViolations", Function(x) x.AccidentViolations, Sub(x, y) x.AccidentViolations = y)
                    m_Children.Add(Of InsCollection(Of PilotHistory))("PilotHistories", Function(x) x.PilotHistories, Sub(x, y) x.PilotHistories = y)
                    m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    m_Children.Add(Of InsCollection(Of Condition))("Conditions", Function(x) x.Conditions, Sub(x, y) x.Conditions = y)
                End If
                ' Later calls return the cached registry, so the lambdas are built only once per
                ' Pilot instance.
                Return m_Children
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Key columns are policy_id, policyimage_num and majorperil, so each row is one major peril
    ''' value on one policy image. Unlike the other two classes, this one carries no DataLoader
    ''' attribute.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PolicyImageMajorPeril", "", "policy_id", "policyimage_num", "majorperil")>
    Public Class PolicyImageMajorPeril
        Inherits Diamond.Common.Objects.InsObject

#Region " Property Declaration  "
        ''' <summary>
        ''' The policy and image numbers are ordinary fields here, not inherited keys, because the
        ''' class derives from InsObject rather than the policy entity base.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        <DataField("policyimage_num")>
        <DataMember(name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' Third key column of the table. A value of 0 is omitted from serialized data.
        ''' </summary>
        <DataField("majorperil")>
        <DataMember(name:="MajorPeril", EmitDefaultValue:=False)>
        Protected m_MajorPeril As Integer
#End Region

#Region " Property Interface "
        ''' <summary>
        ''' Setters in this class follow the same SetFieldValue pattern as Pilot, with no lazy
        ''' creation.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, Value, "PolicyId")
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, Value, "PolicyImageNum")
            End Set
        End Property

        Public Property MajorPeril() As Integer
            Get
                Return m_MajorPeril
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_MajorPeril, Value, "MajorPeril")
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The DataTable attribute names the RatedFee table but passes empty strings where the other
    ''' classes list key columns.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "RatedFee")>
    <DataTable("Connection_Company", "RatedFee", "", "")>
    Public Class RatedFee
        Inherits InsObject

#Region " Property Declaration  "
        ''' <summary>
        ''' Together with PolicyImageNum, ties a fee row to one policy image.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        <DataField("policyimage_num")>
        <DataMember(name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer
        <DataField("billingchargescreditstype_id")>
        <DataMember(name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)>
        Protected m_BillingChargesCreditsTypeId As Integer
        ''' <summary>
        ''' Decimal keeps exact currency amounts. An amount of 0 is omitted from serialized data and
        ''' reads back as 0.
        ''' </summary>
        <DataField("amount")>
        <DataMember(name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

#End Region

#Region " Property Interface "
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, Value, "PolicyId")
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, Value, "PolicyImageNum")
            End Set
        End Property

        Public Property BillingChargesCreditsTypeId() As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_BillingChargesCreditsTypeId, Value, "BillingChargesCreditsTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Stores the fee amount for the charge or credit type held in BillingChargesCreditsTypeId.
        ''' </summary>
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, Value, "Amount")
            End Set
        End Property

#End Region

#Region " Serialization and Copy Functions "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region
    End Class
End Namespace
