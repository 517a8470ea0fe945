' Exposes one version's static lookup tables, from recreational vehicle types through scheduled
' rating reasons, as read-only properties on the partial VersionData class. Each table is held in
' an m_ backing field. The plural property returns that collection, and the singular property
' searches it with ItemByKey and a lambda on the table's id column. Some properties narrow a table
' with Filter on a related id such as a category, coverage code or rating type, and a few single
' lookups filter first or match two ids at once. Relationship types are the exception: they come
' from LocalizedCollection, keyed on a language string, rather than from a field.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

    Partial Public Class VersionData
        Inherits DataObjectBase

#Region " Public Properties "

#Region " Recreational Vehicle Type "

        ''' <summary>
        ''' Looks up one recreational vehicle type by comparing each entry's RecVehicleTypeId with
        ''' the given id, searching the collection that RecreationalVehicleTypes() returns. The
        ''' entity's key column is spelled RecVehicleTypeId, not RecreationalVehicleTypeId, so
        ''' renaming either the column or this lambda must keep both in step.
        ''' </summary>
        Public ReadOnly Property RecreationalVehicleType(ByVal vehicleTypeId As Integer) As Objects.VersionData.RecreationalVehicleType
            Get
                Return Me.RecreationalVehicleTypes().ItemByKey(Function(x As Objects.VersionData.RecreationalVehicleType) x.RecVehicleTypeId = vehicleTypeId)
            End Get
        End Property

#End Region

#Region " Referral Approved By "

        ''' <summary>
        ''' Returns the collection held in m_ReferralApprovedBys as it is, with no filtering or
        ''' lookup in between; callers that need one approver search this collection themselves.
        ''' </summary>
        Public ReadOnly Property ReferralApprovedBys(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ReferralApprovedBy)
            Get
                Return m_ReferralApprovedBys
            End Get
        End Property

#End Region

#Region " Referral Reason Type "

        ''' <summary>
        ''' Returns the referral reason table from its backing field as is; no id lookup or filter
        ''' is applied here.
        ''' </summary>
        Public ReadOnly Property ReferralReasonTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ReferralReasonType)
            Get
                Return m_ReferralReasonTypes
            End Get
        End Property

#End Region

#Region " Referral Type "

        ''' <summary>
        ''' Returns the referral type table straight from m_ReferralTypes; the getter does nothing
        ''' besides read that field.
        ''' </summary>
        Public ReadOnly Property ReferralTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ReferralType)
            Get
                Return m_ReferralTypes
            End Get
        End Property

#End Region

#Region " Reinstate Fee Type "

        Public ReadOnly Property ReinstateFeeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ReinstateFeeType)
            Get
                Return m_ReinstateFeeTypes
            End Get
        End Property

        ''' <summary>
        ''' Finds the entry whose ReinstatementFeeTypeId equals the argument. ReinstateFeeTypes is
        ''' called with its optional argument omitted, so editMode takes its default of False.
        ''' </summary>
        Public ReadOnly Property ReinstateFeeType(ByVal reinstatementFeeTypeId As Integer) As Objects.VersionData.ReinstateFeeType
            Get
                Return ReinstateFeeTypes.ItemByKey(Function(rftId As Objects.VersionData.ReinstateFeeType) rftId.ReinstatementFeeTypeId = reinstatementFeeTypeId)
            End Get
        End Property

#End Region

#Region " Registered Owner Type "

        ''' <summary>
        ''' Returns the owner type table held in m_RegisteredOwnerTypes, which is also the source
        ''' searched by the single-item lookup below.
        ''' </summary>
        Public ReadOnly Property RegisteredOwnerTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RegisteredOwnerType)
            Get
                Return m_RegisteredOwnerTypes
            End Get
        End Property

        ''' <summary>
        ''' Resolves one owner type by RegisteredOwnerTypeId. Whatever ItemByKey yields when no
        ''' entry matches is passed straight back, with no check here.
        ''' </summary>
        Public ReadOnly Property RegisteredOwnerType(ByVal registeredOwnerTypeId As Integer) As Objects.VersionData.RegisteredOwnerType
            Get
                Return RegisteredOwnerTypes.ItemByKey(Function(t As Objects.VersionData.RegisteredOwnerType) t.RegisteredOwnerTypeId = registeredOwnerTypeId)
            End Get
        End Property

#End Region

#Region " Rejection PIP Work Loss "

        Public ReadOnly Property RejectionPIPWorkLosses(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RejectionPIPWorkLoss)
            Get
                Return m_RejectionPIPWorkLosses
            End Get
        End Property

        ''' <summary>
        ''' Matches on RejectionPIPWorkLossId within the collection returned by
        ''' RejectionPIPWorkLosses, which is the m_RejectionPIPWorkLosses field.
        ''' </summary>
        Public ReadOnly Property RejectionPIPWorkLoss(ByVal rejectionPIPWorkLossId As Integer) As Objects.VersionData.RejectionPIPWorkLoss
            Get
                Return RejectionPIPWorkLosses.ItemByKey(Function(x As Objects.VersionData.RejectionPIPWorkLoss) x.RejectionPIPWorkLossId = rejectionPIPWorkLossId)
            End Get
        End Property

#End Region

#Region " Relationship Type "

        ''' <summary>
        ''' Unlike the field-backed tables, relationship types come from the generic
        ''' LocalizedCollection helper, which receives the language string. When a caller omits the
        ''' language, Nothing is passed through to the helper.
        ''' </summary>
        Public ReadOnly Property RelationshipTypes(Optional ByVal editMode As Boolean = False, Optional ByVal language As String = Nothing) As InsCollection(Of Objects.VersionData.RelationshipType)
            Get
                Return LocalizedCollection(Of Objects.VersionData.RelationshipType)(language)
            End Get
        End Property


        ''' <summary>
        ''' Gets the localized list for the given language, then matches on RelationshipTypeId. The
        ''' named argument language:= is needed because the first positional slot of
        ''' RelationshipTypes is editMode, so passing the string positionally would target editMode
        ''' instead of the language.
        ''' </summary>
        Public ReadOnly Property RelationshipType(ByVal relationshipTypeId As Integer, ByVal language As String) As Objects.VersionData.RelationshipType
            Get
                Return RelationshipTypes(language:=language).ItemByKey(Function(relationship As Objects.VersionData.RelationshipType) relationship.RelationshipTypeId = relationshipTypeId)
            End Get
        End Property


        ''' <summary>
        ''' Convenience overload that forwards Nothing as the language, so the result comes from
        ''' whatever collection LocalizedCollection returns for a Nothing language.
        ''' </summary>
        Public ReadOnly Property RelationshipType(ByVal relationshipTypeId As Integer) As Objects.VersionData.RelationshipType
            Get
                Return RelationshipType(relationshipTypeId, Nothing)
            End Get
        End Property

#End Region

#Region " Rental Frequency Type "

        ''' <summary>
        ''' Returns the rental frequency table from m_RentalFrequencyTypes, which is the collection
        ''' searched by the lookup below.
        ''' </summary>
        Public ReadOnly Property RentalFrequencyTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RentalFrequencyType)
            Get
                Return m_RentalFrequencyTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches on RentalFrequencyTypeId. The parameter's lowercase spelling makes no
        ''' difference, because Visual Basic identifiers ignore case; the member is reached through
        ''' z, so the two names never clash.
        ''' </summary>
        Public ReadOnly Property RentalFrequencyType(ByVal rentalfrequencyTypeId As Integer) As Objects.VersionData.RentalFrequencyType
            Get
                Return RentalFrequencyTypes.ItemByKey(Function(z As Objects.VersionData.RentalFrequencyType) z.RentalFrequencyTypeId = rentalfrequencyTypeId)
            End Get
        End Property

#End Region

#Region " Rented To Others Type "

        Public ReadOnly Property RentedToOthersTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RentedToOthersType)
            Get
                Return m_RentedToOthersTypes
            End Get
        End Property

        ''' <summary>
        ''' Resolves one entry by RentedToOthersTypeId from the collection held in
        ''' m_RentedToOthersTypes.
        ''' </summary>
        Public ReadOnly Property RentedToOthersType(ByVal rentedToOthersTypeId As Integer) As Objects.VersionData.RentedToOthersType
            Get
                Return RentedToOthersTypes.ItemByKey(Function(rt As Objects.VersionData.RentedToOthersType) rt.RentedToOthersTypeId = rentedToOthersTypeId)
            End Get
        End Property

#End Region

#Region " Replacement Value "

        Public ReadOnly Property ReplacementValues(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ReplacementValue)
            Get
                Return m_ReplacementValues
            End Get
        End Property

        ''' <summary>
        ''' Searches the replacement value table for the entry whose ReplacementValueId equals the
        ''' argument; the result is the entry's object, not a numeric value.
        ''' </summary>
        Public ReadOnly Property ReplacementValue(ByVal replacementValueId As Integer) As Objects.VersionData.ReplacementValue
            Get
                Return ReplacementValues.ItemByKey(Function(x As Objects.VersionData.ReplacementValue) x.ReplacementValueId = replacementValueId)
            End Get
        End Property

#End Region

#Region " Report Agency Type "

        Public ReadOnly Property ReportAgencyTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ReportAgencyType)
            Get
                Return m_ReportAgencyTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches ReportAgencyTypeId against the argument across the report agency table.
        ''' </summary>
        Public ReadOnly Property ReportAgencyType(ByVal reportAgencyTypeId As Integer) As Objects.VersionData.ReportAgencyType
            Get
                Return ReportAgencyTypes.ItemByKey(Function(x As Objects.VersionData.ReportAgencyType) x.ReportAgencyTypeId = reportAgencyTypeId)
            End Get
        End Property

#End Region

#Region " Reporting Period Type "

        Public ReadOnly Property ReportingPeriodTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ReportingPeriodType)
            Get
                Return m_ReportingPeriodTypes
            End Get
        End Property

        ''' <summary>
        ''' Resolves one reporting period type by ReportingPeriodTypeId from the
        ''' m_ReportingPeriodTypes collection.
        ''' </summary>
        Public ReadOnly Property ReportingPeriodType(ByVal reportingPeriodTypeId As Integer) As Objects.VersionData.ReportingPeriodType
            Get
                Return ReportingPeriodTypes.ItemByKey(Function(x As Objects.VersionData.ReportingPeriodType) x.ReportingPeriodTypeId = reportingPeriodTypeId)
            End Get
        End Property

#End Region

#Region " Residence Info Detail Type "

        Public ReadOnly Property ResidenceInfoDetailTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ResidenceInfoDetailType)
            Get
                Return m_ResidenceInfoDetailTypes
            End Get
        End Property

        ''' <summary>
        ''' Finds the residence info detail type whose ResidenceInfoDetailTypeId equals the
        ''' argument.
        ''' </summary>
        Public ReadOnly Property ResidenceInfoDetailType(ByVal residenceInfoDetailTypeId As Integer) As Objects.VersionData.ResidenceInfoDetailType
            Get
                Return ResidenceInfoDetailTypes.ItemByKey(Function(t As Objects.VersionData.ResidenceInfoDetailType) t.ResidenceInfoDetailTypeId = residenceInfoDetailTypeId)
            End Get
        End Property

#End Region

#Region " Residential Business Type "

        Public ReadOnly Property ResidentialBusinessTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ResidentialBusinessType)
            Get
                Return m_ResidentialBusinessTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches on ResidentialBusinessTypeId; the long lambda variable name has no effect beyond
        ''' readability.
        ''' </summary>
        Public ReadOnly Property ResidentialBusinessType(ByVal residentialBusinessTypeId As Integer) As Objects.VersionData.ResidentialBusinessType
            Get
                Return ResidentialBusinessTypes.ItemByKey(Function(residentialBusiness As Objects.VersionData.ResidentialBusinessType) residentialBusiness.ResidentialBusinessTypeId = residentialBusinessTypeId)
            End Get
        End Property

#End Region

#Region " Restoration Month "

        Public ReadOnly Property RestorationMonths(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RestorationMonth)
            Get
                Return m_RestorationMonths
            End Get
        End Property

        ''' <summary>
        ''' The key column on this entity is RestorationMonthsId, in the plural, and the parameter
        ''' uses the same spelling. For example, an argument of 12 returns the entry whose
        ''' RestorationMonthsId is 12; the entry is chosen by that stored key, not by its position
        ''' in the collection.
        ''' </summary>
        Public ReadOnly Property RestorationMonth(ByVal restorationMonthsId As Integer) As Objects.VersionData.RestorationMonth
            Get
                Return RestorationMonths.ItemByKey(Function(x As Objects.VersionData.RestorationMonth) x.RestorationMonthsId = restorationMonthsId)
            End Get
        End Property

#End Region

#Region " Restraint Type "

        Public ReadOnly Property RestraintTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RestraintType)
            Get
                Return m_RestraintTypes
            End Get
        End Property

        ''' <summary>
        ''' Resolves one restraint type by RestraintTypeId from the m_RestraintTypes table.
        ''' </summary>
        Public ReadOnly Property RestraintType(ByVal restraintTypeId As Integer) As Objects.VersionData.RestraintType
            Get
                Return RestraintTypes.ItemByKey(Function(x As Objects.VersionData.RestraintType) x.RestraintTypeId = restraintTypeId)
            End Get
        End Property

#End Region

#Region " Rewrite Fee Type "

        Public ReadOnly Property RewriteFeeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RewriteFeeType)
            Get
                Return m_RewriteFeeTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches RewriteFeeTypeId against the argument within the rewrite fee table.
        ''' </summary>
        Public ReadOnly Property RewriteFeeType(ByVal rewriteFeeTypeId As Integer) As Objects.VersionData.RewriteFeeType
            Get
                Return RewriteFeeTypes.ItemByKey(Function(rwft As Objects.VersionData.RewriteFeeType) rwft.RewriteFeeTypeId = rewriteFeeTypeId)
            End Get
        End Property

#End Region

#Region " Risk Characteristic Type "

        ''' <summary>
        ''' Returns the full risk characteristic table; the two filtered properties below and the
        ''' single lookup all read from this collection.
        ''' </summary>
        Public ReadOnly Property RiskCharacteristicTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RiskCharacteristicType)
            Get
                Return m_RiskCharacteristicTypes
            End Get
        End Property

        ''' <summary>
        ''' Finds one risk characteristic type by RiskCharacteristicTypeId. This is the same id that
        ''' the scheduled rating reason filter at the end of the file takes.
        ''' </summary>
        Public ReadOnly Property RiskCharacteristicType(ByVal riskCharacteristicTypeId As Integer) As Objects.VersionData.RiskCharacteristicType
            Get
                Return RiskCharacteristicTypes.ItemByKey(Function(rctank As Objects.VersionData.RiskCharacteristicType) rctank.RiskCharacteristicTypeId = riskCharacteristicTypeId)
            End Get
        End Property


        ''' <summary>
        ''' Returns the risk characteristic types whose ScheduledRatingTypeId equals the argument.
        ''' For example, with three entries whose rating type ids are 1, 2 and 1, passing 1 yields a
        ''' collection holding the first and third entries.
        ''' </summary>
        Public ReadOnly Property RiskCharacteristicTypesByRatingType(ByVal scheduledRatingTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RiskCharacteristicType)
            Get
                Return RiskCharacteristicTypes.Filter(Function(rct As Objects.VersionData.RiskCharacteristicType) rct.ScheduledRatingTypeId = scheduledRatingTypeId)
            End Get
        End Property


        ''' <summary>
        ''' Applies the same filtering on ScheduledRatingTypeCategoryTypeId instead. The argument is
        ''' a Short, the same type used for the category id in the two-key ScheduledRatingType
        ''' lookup further down.
        ''' </summary>
        Public ReadOnly Property RiskCharacteristicTypesByScheduledRatingTypeCategoryType(ByVal scheduledRatingTypeCategoryTypeId As Short, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RiskCharacteristicType)
            Get
                Return RiskCharacteristicTypes.Filter(Function(rct As Objects.VersionData.RiskCharacteristicType) rct.ScheduledRatingTypeCategoryTypeId = scheduledRatingTypeCategoryTypeId)
            End Get
        End Property

#End Region

#Region " Risk Grade Definition Type "

        Public ReadOnly Property RiskGradeDefinitionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RiskGradeDefinitionType)
            Get
                Return m_RiskGradeDefinitionTypes
            End Get
        End Property

        Public ReadOnly Property RiskGradeDefinitionType(ByVal riskGradeDefinitionTypeId As Integer) As Objects.VersionData.RiskGradeDefinitionType
            Get
                Return RiskGradeDefinitionTypes.ItemByKey(Function(x As Objects.VersionData.RiskGradeDefinitionType) x.RiskGradeDefinitionTypeId = riskGradeDefinitionTypeId)
            End Get
        End Property

#End Region

#Region " Risk Grade Selection Type "

        Public ReadOnly Property RiskGradeSelectionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RiskGradeSelectionType)
            Get
                Return m_RiskGradeSelectionTypes
            End Get
        End Property

        Public ReadOnly Property RiskGradeSelectionType(ByVal riskGradeSelectionTypeId As Integer) As Objects.VersionData.RiskGradeSelectionType
            Get
                Return RiskGradeSelectionTypes.ItemByKey(Function(rg As Objects.VersionData.RiskGradeSelectionType) rg.RiskGradeSelectionTypeId = riskGradeSelectionTypeId)
            End Get
        End Property

#End Region

#Region " Risk Type "

        ''' <summary>
        ''' Returns the risk type table from m_RiskTypes; the id lookup and the coverage filter
        ''' below both read through this property.
        ''' </summary>
        Public ReadOnly Property RiskTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RiskType)
            Get
                Return m_RiskTypes
            End Get
        End Property


        ''' <summary>
        ''' Resolves one risk type by RiskTypeId.
        ''' </summary>
        Public ReadOnly Property RiskType(ByVal riskTypeId As Integer) As Objects.VersionData.RiskType
            Get
                Return RiskTypes.ItemByKey(Function(t As Objects.VersionData.RiskType) t.RiskTypeId = riskTypeId)
            End Get
        End Property


        ''' <summary>
        ''' Passes editMode positionally into RiskTypes, where it binds to that property's only
        ''' parameter, then keeps the entries whose CoverageCodeId equals the argument. For a
        ''' coverage code with no risk types, the result is whatever Filter returns when nothing
        ''' matches.
        ''' </summary>
        Public ReadOnly Property RiskTypesFilteredByCoverageCodeId(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RiskType)
            Get
                Return RiskTypes(editMode).Filter(Function(cr As Objects.VersionData.RiskType) cr.CoverageCodeId = coverageCodeId)
            End Get
        End Property

#End Region

#Region " Roof Cover Type "

        Public ReadOnly Property RoofCoverTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RoofCoverType)
            Get
                Return m_RoofCoverTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches RoofCoverTypeId against the argument across the roof cover table.
        ''' </summary>
        Public ReadOnly Property RoofCoverType(ByVal roofCoverTypeId As Integer) As Objects.VersionData.RoofCoverType
            Get
                Return RoofCoverTypes.ItemByKey(Function(t As Objects.VersionData.RoofCoverType) t.RoofCoverTypeId = roofCoverTypeId)
            End Get
        End Property

#End Region

#Region " Roof Deck Attachment "

        Public ReadOnly Property RoofDeckAttachments(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RoofDeckAttachment)
            Get
                Return m_RoofDeckAttachments
            End Get
        End Property

        ''' <summary>
        ''' Roof deck attachments and roof deck attachment types are separate tables with separate
        ''' fields and key columns. This lookup matches RoofDeckAttachmentId against
        ''' m_RoofDeckAttachments only.
        ''' </summary>
        Public ReadOnly Property RoofDeckAttachment(ByVal roofDeckAttachmentId As Integer) As Objects.VersionData.RoofDeckAttachment
            Get
                Return RoofDeckAttachments.ItemByKey(Function(x As Objects.VersionData.RoofDeckAttachment) x.RoofDeckAttachmentId = roofDeckAttachmentId)
            End Get
        End Property

#End Region

#Region " Roof Deck Attachment Type "

        Public ReadOnly Property RoofDeckAttachmentTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RoofDeckAttachmentType)
            Get
                Return m_RoofDeckAttachmentTypes
            End Get
        End Property

        ''' <summary>
        ''' Searches the attachment type table by RoofDeckAttachmentTypeId. This id is separate from
        ''' the RoofDeckAttachmentId used in the region above.
        ''' </summary>
        Public ReadOnly Property RoofDeckAttachmentType(ByVal roofDeckAttachmentTypeId As Integer) As Objects.VersionData.RoofDeckAttachmentType
            Get
                Return RoofDeckAttachmentTypes.ItemByKey(Function(x As Objects.VersionData.RoofDeckAttachmentType) x.RoofDeckAttachmentTypeId = roofDeckAttachmentTypeId)
            End Get
        End Property

#End Region

#Region " Roof Deck Construction "

        Public ReadOnly Property RoofDeckConstructions(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RoofDeckConstruction)
            Get
                Return m_RoofDeckConstructions
            End Get
        End Property


        ''' <summary>
        ''' Resolves one roof deck construction by RoofDeckConstructionId from
        ''' m_RoofDeckConstructions.
        ''' </summary>
        Public ReadOnly Property RoofDeckConstruction(ByVal roofDeckConstructionId As Integer) As Objects.VersionData.RoofDeckConstruction
            Get
                Return RoofDeckConstructions.ItemByKey(Function(x As Objects.VersionData.RoofDeckConstruction) x.RoofDeckConstructionId = roofDeckConstructionId)
            End Get
        End Property

#End Region

#Region " Roofing Material Type "

        Public ReadOnly Property RoofingMaterialTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RoofingMaterialType)
            Get
                Return m_RoofingMaterialTypes
            End Get
        End Property


        ''' <summary>
        ''' The parameter RoofingMaterialTypeId shares its name with the entity's key property.
        ''' Inside the lambda the bare name binds to the parameter, while t.RoofingMaterialTypeId is
        ''' the entity's member, so the comparison is between the argument and each entry rather
        ''' than between a property and itself.
        ''' </summary>
        Public ReadOnly Property RoofingMaterialType(ByVal RoofingMaterialTypeId As Integer) As Objects.VersionData.RoofingMaterialType
            Get
                Return RoofingMaterialTypes.ItemByKey(Function(t As Objects.VersionData.RoofingMaterialType) t.RoofingMaterialTypeId = RoofingMaterialTypeId)
            End Get
        End Property

#End Region

#Region " Roof Shape Type "

        Public ReadOnly Property RoofShapeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RoofShapeType)
            Get
                Return m_RoofShapeTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches on RoofShapeTypeId; the lambda variable is named rct, although the entries are
        ''' roof shape types.
        ''' </summary>
        Public ReadOnly Property RoofShapeType(ByVal roofShapeTypeId As Integer) As Objects.VersionData.RoofShapeType
            Get
                Return RoofShapeTypes.ItemByKey(Function(rct As Objects.VersionData.RoofShapeType) rct.RoofShapeTypeId = roofShapeTypeId)
            End Get
        End Property

#End Region

#Region " Roof Type "

        Public ReadOnly Property RoofTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RoofType)
            Get
                Return m_RoofTypes
            End Get
        End Property

        ''' <summary>
        ''' Resolves one roof type by RoofTypeId from the m_RoofTypes table.
        ''' </summary>
        Public ReadOnly Property RoofType(ByVal roofTypeId As Integer) As Objects.VersionData.RoofType
            Get
                Return RoofTypes.ItemByKey(Function(t As Objects.VersionData.RoofType) t.RoofTypeId = roofTypeId)
            End Get
        End Property

#End Region

#Region " Roof Wall Connection Type "

        Public ReadOnly Property RoofWallConnectionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RoofWallConnectionType)
            Get
                Return m_RoofWallConnectionTypes
            End Get
        End Property

        ''' <summary>
        ''' Finds the roof-to-wall connection type whose RoofWallConnectionTypeId equals the
        ''' argument.
        ''' </summary>
        Public ReadOnly Property RoofWallConnectionType(ByVal roofWallConnectionTypeId As Integer) As Objects.VersionData.RoofWallConnectionType
            Get
                Return RoofWallConnectionTypes.ItemByKey(Function(rwc As Objects.VersionData.RoofWallConnectionType) rwc.RoofWallConnectionTypeId = roofWallConnectionTypeId)
            End Get
        End Property

#End Region

#Region " RV Deductible Type "

        Public ReadOnly Property RVDeductibleTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RVDeductibleType)
            Get
                Return m_RVDeductibleTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches RVDeductibleTypeId against the argument; the parameter differs from the member
        ''' only in letter case.
        ''' </summary>
        Public ReadOnly Property RVDeductibleType(ByVal rvDeductibleTypeId As Integer) As Objects.VersionData.RVDeductibleType
            Get
                Return RVDeductibleTypes.ItemByKey(Function(rvdt As Objects.VersionData.RVDeductibleType) rvdt.RVDeductibleTypeId = rvDeductibleTypeId)
            End Get
        End Property

#End Region

#Region " RV Watercraft Type "

        Public ReadOnly Property RVWatercraftTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.RVWatercraftType)
            Get
                Return m_RVWatercraftTypes
            End Get
        End Property

        ''' <summary>
        ''' Resolves one entry by RVWatercraftTypeId. The all-lowercase parameter still refers to
        ''' the argument, because the member is reached only through rvwt.
        ''' </summary>
        Public ReadOnly Property RVWatercraftType(ByVal rvwatercrafttypeId As Integer) As Objects.VersionData.RVWatercraftType
            Get
                Return RVWatercraftTypes.ItemByKey(Function(rvwt As Objects.VersionData.RVWatercraftType) rvwt.RVWatercraftTypeId = rvwatercrafttypeId)
            End Get
        End Property

#End Region

#Region " Scheduled Items Category "

        ''' <summary>
        ''' Returns the category table; its ScheduledItemsCategoryId values are what the combo and
        ''' type overloads below take as their first argument.
        ''' </summary>
        Public ReadOnly Property ScheduledItemsCategories(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ScheduledItemsCategory)
            Get
                Return m_ScheduledItemsCategories
            End Get
        End Property

        ''' <summary>
        ''' Resolves one scheduled items category by ScheduledItemsCategoryId.
        ''' </summary>
        Public ReadOnly Property ScheduledItemsCategory(ByVal scheduledItemsCategoryId As Integer) As Objects.VersionData.ScheduledItemsCategory
            Get
                Return ScheduledItemsCategories.ItemByKey(Function(sic As Objects.VersionData.ScheduledItemsCategory) sic.ScheduledItemsCategoryId = scheduledItemsCategoryId)
            End Get
        End Property

#End Region

#Region " Scheduled Items Combo "

        ''' <summary>
        ''' This is the unfiltered overload. Overload resolution picks it when there is no argument
        ''' or a Boolean argument, while an Integer first argument selects the category-filtered
        ''' overload below.
        ''' </summary>
        Public ReadOnly Property ScheduledItemsCombos(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ScheduledItemsCombo)
            Get
                Return m_ScheduledItemsCombos
            End Get
        End Property


        ''' <summary>
        ''' Builds the combos for one category by filtering the full list on
        ''' ScheduledItemsCategoryId. The inner call passes the literal False, a Boolean, so it
        ''' resolves to the unfiltered overload rather than recursing into this one.
        ''' </summary>
        Public ReadOnly Property ScheduledItemsCombos(ByVal scheduledItemsCategoryId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ScheduledItemsCombo)
            Get
                Return ScheduledItemsCombos(False).Filter(Function(sci As Objects.VersionData.ScheduledItemsCombo) sci.ScheduledItemsCategoryId = scheduledItemsCategoryId)
            End Get
        End Property

        ''' <summary>
        ''' Reads the backing field directly and requires both ids to match, so a combo is
        ''' identified by the pair. For example, category 3 with combo 7 returns only an entry
        ''' carrying both 3 and 7, never a combo 7 that belongs to category 4.
        ''' </summary>
        Public ReadOnly Property ScheduledItemsCombo(ByVal scheduledItemsCategoryId As Integer, ByVal scheduledItemsComboId As Integer) As Objects.VersionData.ScheduledItemsCombo
            Get
                Return m_ScheduledItemsCombos.ItemByKey(Function(sci As Objects.VersionData.ScheduledItemsCombo) sci.ScheduledItemsCategoryId = scheduledItemsCategoryId AndAlso sci.ScheduledItemsComboId = scheduledItemsComboId)
            End Get
        End Property

#End Region

#Region " Scheduled Items Type "

        ''' <summary>
        ''' This is the unfiltered type list. As with the combos, a Boolean or absent argument
        ''' selects this overload over the category overload.
        ''' </summary>
        Public ReadOnly Property ScheduledItemsTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ScheduledItemsType)
            Get
                Return m_ScheduledItemsTypes
            End Get
        End Property


        ''' <summary>
        ''' Passes editMode, a Boolean, so the inner call resolves to the unfiltered overload above
        ''' and the result holds only entries whose ScheduledItemsCategoryId matches. Passing an
        ''' Integer there would bind back to this overload and recurse.
        ''' </summary>
        Public ReadOnly Property ScheduledItemsTypes(ByVal scheduledItemsCategoryId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ScheduledItemsType)
            Get
                Return ScheduledItemsTypes(editMode).Filter(Function(sit As Objects.VersionData.ScheduledItemsType) sit.ScheduledItemsCategoryId = scheduledItemsCategoryId)
            End Get
        End Property

        ''' <summary>
        ''' Narrows the list to the category first, then searches only that subset for the type id,
        ''' so a type id that exists only under another category is not returned. Here the Integer
        ''' first argument is what selects the category overload.
        ''' </summary>
        Public ReadOnly Property ScheduledItemsType(ByVal scheduledItemsCategoryId As Integer, ByVal scheduledItemsTypeId As Integer) As Objects.VersionData.ScheduledItemsType
            Get
                Return ScheduledItemsTypes(scheduledItemsCategoryId, False).ItemByKey(Function(sit As Objects.VersionData.ScheduledItemsType) sit.ScheduledItemsTypeId = scheduledItemsTypeId)
            End Get
        End Property

#End Region

#Region " Scheduled Rating Type "

        ''' <summary>
        ''' Returns the scheduled rating type table that both lookups below search.
        ''' </summary>
        Public ReadOnly Property ScheduledRatingTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ScheduledRatingType)
            Get
                Return m_ScheduledRatingTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches on ScheduledRatingTypeId alone and returns whatever ItemByKey picks when several
        ''' categories share that id.
        ''' </summary>
        Public ReadOnly Property ScheduledRatingType(ByVal scheduledRatingTypeId As Integer) As Objects.VersionData.ScheduledRatingType
            Get
                Return ScheduledRatingTypes.ItemByKey(Function(z As Objects.VersionData.ScheduledRatingType) z.ScheduledRatingTypeId = scheduledRatingTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Requires both the rating type id and the Short category id to match. For example, id 5
        ''' with category 2 ignores an entry that has id 5 under category 1.
        ''' </summary>
        Public ReadOnly Property ScheduledRatingType(ByVal scheduledRatingTypeId As Integer, ByVal scheduledRatingTypeCategoryTypeId As Short) As Objects.VersionData.ScheduledRatingType
            Get
                Return ScheduledRatingTypes.ItemByKey(Function(z As Objects.VersionData.ScheduledRatingType) z.ScheduledRatingTypeId = scheduledRatingTypeId AndAlso z.ScheduledRatingTypeCategoryTypeId = scheduledRatingTypeCategoryTypeId)
            End Get
        End Property

#End Region

#Region " Scheduled Rating Reason Type "

        ''' <summary>
        ''' Returns the full scheduled rating reason table from m_ScheduledRatingReasonTypes.
        ''' </summary>
        Public ReadOnly Property ScheduledRatingReasonTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ScheduledRatingReasonType)
            Get
                Return m_ScheduledRatingReasonTypes
            End Get
        End Property


        ''' <summary>
        ''' Filters the backing field directly by RiskCharacteristicTypeId, linking each reason to
        ''' one of the risk characteristic types above. An Integer first argument selects this
        ''' overload, while a Boolean or absent argument returns the whole table.
        ''' </summary>
        Public ReadOnly Property ScheduledRatingReasonTypes(ByVal riskCharacteristicTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ScheduledRatingReasonType)
            Get
                Return m_ScheduledRatingReasonTypes.Filter(Function(srr As Objects.VersionData.ScheduledRatingReasonType) _
                    srr.RiskCharacteristicTypeId = riskCharacteristicTypeId)
            End Get
        End Property

#End Region

#End Region

    End Class
End Namespace
