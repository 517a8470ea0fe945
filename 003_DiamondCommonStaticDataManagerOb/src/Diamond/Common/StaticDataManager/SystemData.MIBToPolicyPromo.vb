Imports Diamond.Common.StaticDataManager.Objects
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class SystemData
    Inherits DataObjectBase

#Region "Serialized Data (referred to in GetDataForWcfInteraction)"
    Public ReadOnly Property MIBOrderStatuses As InsCollection(Of Objects.SystemData.MIBOrderStatus)
        Get
            ' The list is created empty on first read, so callers can search it or add to it
            ' without checking for Nothing. Later reads return the same instance.
            If m_MIBOrderStatuses Is Nothing Then m_MIBOrderStatuses = New InsCollection(Of Objects.SystemData.MIBOrderStatus)
            Return m_MIBOrderStatuses
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.MIBOrderStatus object by mibOrderStatusId.
    ''' </summary>
    Public ReadOnly Property MIBOrderStatus(ByVal mibOrderStatusId As Integer) As Objects.SystemData.MIBOrderStatus
        Get
            Return MIBOrderStatuses.ItemByKey(Function(item) item.MibOrderStatusId = mibOrderStatusId)
        End Get
    End Property

    Public ReadOnly Property MilestoneTypes As InsCollection(Of Objects.SystemData.MilestoneType)
        Get
            ' The list is created on first read, like the others, so the lookup below never runs
            ' against Nothing.
            If m_MilestoneTypes Is Nothing Then m_MilestoneTypes = New InsCollection(Of Objects.SystemData.MilestoneType)
            Return m_MilestoneTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.MilestoneType object by milestoneTypeId.
    ''' </summary>
    Public ReadOnly Property MilestoneTypesType(ByVal milestoneTypeId As Integer) As Objects.SystemData.MilestoneType
        Get
            Return MilestoneTypes.ItemByKey(Function(item) item.MilestoneTypeId = milestoneTypeId)
        End Get
    End Property

    Public ReadOnly Property MobileHomeParkClosureReasons As InsCollection(Of Objects.SystemData.MobileHomeParkClosureReason)
        Get
            If m_MobileHomeParkClosureReasons Is Nothing Then m_MobileHomeParkClosureReasons = New InsCollection(Of Objects.SystemData.MobileHomeParkClosureReason)
            Return m_MobileHomeParkClosureReasons
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.MobileHomeParkClosureReason object by MobileHomeParkClosureReasonId.
    ''' </summary>
    Public ReadOnly Property MobileHomeParkClosureReason(ByVal mobileHomeParkClosureReasonId As Integer) As Objects.SystemData.MobileHomeParkClosureReason
        Get
            Return MobileHomeParkClosureReasons.ItemByKey(Function(item) item.MobileHomeParkClosureReasonId = mobileHomeParkClosureReasonId)
        End Get
    End Property

    Public ReadOnly Property MobileHomeParkTypes As InsCollection(Of Objects.SystemData.MobileHomeParkType)
        Get
            If m_MobileHomeParkTypes Is Nothing Then m_MobileHomeParkTypes = New InsCollection(Of Objects.SystemData.MobileHomeParkType)
            Return m_MobileHomeParkTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.MobileHomeParkType object by mobileHomeParkTypeId.
    ''' </summary>
    Public ReadOnly Property MobileHomeParkType(ByVal mobileHomeParkTypeId As Integer) As Objects.SystemData.MobileHomeParkType
        Get
            Return MobileHomeParkTypes.ItemByKey(Function(item) item.MobileHomeParkTypeId = mobileHomeParkTypeId)
        End Get
    End Property

    Public ReadOnly Property ModelSQLScripts As InsCollection(Of Objects.SystemData.ModelSqlScript)
        Get
            If m_ModelSQLScripts Is Nothing Then m_ModelSQLScripts = New InsCollection(Of Objects.SystemData.ModelSqlScript)
            Return m_ModelSQLScripts
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.ModelSqlScript object by ModelSQLScriptId.
    ''' </summary>
    Public ReadOnly Property ModelSQLScript(ByVal ModelSQLScriptId As Integer) As Objects.SystemData.ModelSqlScript
        Get
            Return ModelSQLScripts.ItemByKey(Function(item) item.ModelSqlScriptId = ModelSQLScriptId)
        End Get
    End Property

    Public ReadOnly Property ModifierGroups As InsCollection(Of Objects.SystemData.ModifierGroup)
        Get
            If m_ModifierGroups Is Nothing Then m_ModifierGroups = New InsCollection(Of Objects.SystemData.ModifierGroup)
            Return m_ModifierGroups
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.ModifierGroup object by modifiergroupId.
    ''' </summary>
    Public ReadOnly Property ModifierGroup(ByVal modifiergroupId As Integer) As Objects.SystemData.ModifierGroup
        Get
            Return ModifierGroups.ItemByKey(Function(item) item.ModifierGroupId = modifiergroupId)
        End Get
    End Property

    Public ReadOnly Property NAICSTypes As InsCollection(Of Objects.SystemData.NAICSType)
        Get
            If m_NAICSTypes Is Nothing Then m_NAICSTypes = New InsCollection(Of Objects.SystemData.NAICSType)
            Return m_NAICSTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.NAICSType object by NAICSTypeId.
    ''' </summary>
    Public ReadOnly Property NAICSType(ByVal NAICSTypeId As Integer) As Objects.SystemData.NAICSType
        Get
            Return NAICSTypes.ItemByKey(Function(item) item.NAICSTypeId = NAICSTypeId)
        End Get
    End Property
    ''' <summary>
    ''' Get a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.NAICSType objects by minCodeLength.
    ''' </summary>
    Public ReadOnly Property NAICSTypesFilteredByMinCodeLength(ByVal minCodeLength As Integer) As InsCollection(Of Objects.SystemData.NAICSType)
        Get
            ' The Length of each item's Code is read, so an item whose Code is Nothing throws
            ' here. A minCodeLength of 0 or less keeps every item that has a Code. Example: with
            ' 4, codes of 4 and 6 characters stay and a 2-character code is dropped.
            Return NAICSTypes.Filter(Function(item) item.Code.Length >= minCodeLength)
        End Get
    End Property
    ''' <summary>
    ''' Get a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.NAICSType objects by code.
    ''' </summary>
    Public ReadOnly Property NAICSTypesFilteredByCode(ByVal code As String) As InsCollection(Of Objects.SystemData.NAICSType)
        Get
            ' Codes are compared whole, so a code prefix does not match. Use the description
            ' filters or the minimum-length filter for partial matches.
            Return NAICSTypes.Filter(Function(item) item.Code = code)
        End Get
    End Property
    ''' <summary>
    ''' Get a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.NAICSType objects by description.
    ''' </summary>
    Public ReadOnly Property NAICSTypesFilteredByDescriptionStartsWith(ByVal description As String) As InsCollection(Of Objects.SystemData.NAICSType)
        Get
            ' StartsWith with a single string argument compares by the current culture and is
            ' case-sensitive. A Nothing description throws, and so does an item whose Description
            ' is Nothing.
            Return NAICSTypes.Filter(Function(item) item.Description.StartsWith(description))
        End Get
    End Property
    ''' <summary>
    ''' Get a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.NAICSType objects by description.
    ''' </summary>
    Public ReadOnly Property NAICSTypesFilteredByDescriptionContains(ByVal description As String) As InsCollection(Of Objects.SystemData.NAICSType)
        Get
            ' Contains compares ordinally and is case-sensitive, so "Farm" does not match
            ' "farming". A Nothing description throws ArgumentNullException.
            Return NAICSTypes.Filter(Function(item) item.Description.Contains(description))
        End Get
    End Property

    Public ReadOnly Property NameAddressSources As InsCollection(Of Objects.SystemData.NameAddressSource)
        Get
            If m_NameAddressSources Is Nothing Then m_NameAddressSources = New InsCollection(Of Objects.SystemData.NameAddressSource)
            Return m_NameAddressSources
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.NameAddressSource object by nameAddressSourceId.
    ''' </summary>
    Public ReadOnly Property NameAddressSource(ByVal nameAddressSourceId As Integer) As Objects.SystemData.NameAddressSource
        Get
            Return NameAddressSources.ItemByKey(Function(item) DirectCast(item, Objects.SystemData.NameAddressSource).NameAddressSourceId = nameAddressSourceId)
        End Get
    End Property

    Public ReadOnly Property NameAddressSourceSearchTypeLinks As InsCollection(Of Objects.SystemData.NameAddressSourceSearchTypeLink)
        Get
            If m_NameAddressSourceSearchTypeLinks Is Nothing Then m_NameAddressSourceSearchTypeLinks = New InsCollection(Of Objects.SystemData.NameAddressSourceSearchTypeLink)
            Return m_NameAddressSourceSearchTypeLinks
        End Get
    End Property
    ''' <summary>
    ''' Get a collection of zero or more Diamond.Common.StaticDataManager.Objects.SystemData.NameAddressSourceSearchTypeLink objects by a searchTypeId.
    ''' </summary>
    Public ReadOnly Property NameAddressSourceSearchTypeLinks(searchTypeId As Integer) As IEnumerable(Of Objects.SystemData.NameAddressSourceSearchTypeLink)
        Get
            ' This overload shares its name with the list property and is chosen by the parameter.
            ' It returns only the links for the given search type, and the result may be empty.
            Return NameAddressSourceSearchTypeLinks().Filter((Function(item) item.SearchTypeId = searchTypeId))
        End Get
    End Property

    Public ReadOnly Property NotesAttachLevels As InsCollection(Of Objects.SystemData.NotesAttachLevel)
        Get
            If m_NotesAttachLevels Is Nothing Then m_NotesAttachLevels = New InsCollection(Of Objects.SystemData.NotesAttachLevel)
            Return m_NotesAttachLevels
        End Get
    End Property
    ''' <summary>
    ''' Get returns a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.NotesAttachlevel object's based on
    ''' displayInNotesAdd property
    ''' </summary>
    Public ReadOnly Property NotesAttachLevels(displayForClaimsAdd As Boolean, displayForClaimsFilter As Boolean) As InsCollection(Of Objects.SystemData.NotesAttachLevel)
        Get
            ' The add flag wins when both flags are true, and the claims-filter flag is then not
            ' consulted.
            If displayForClaimsAdd Then
                'get all attachLevels that have a displayForClaimsAddValue of true, regardless of the filter value
                Return Me.NotesAttachLevels.Filter(Function(item) item.DisplayForClaimsAdd = True)
            ElseIf displayForClaimsFilter Then
                'get all attachLevels that have a displayForClaimsFilter value in the filter.
                ' Added more precise criteria to the filter
                '(if there is already a rule a displayForClaimsAdd value of true it means their value should be filtered out since claims only supports the Name/Claimant account level)
                ' Later the added criteria were taken out again.
                'After a discussion between the requirements engineers it was decided that the restriction isn't necessary.
                Return Me.NotesAttachLevels.Filter(Function(item) item.DisplayForClaimsFilter = True)
            End If
            ' With both flags false, the shared list itself is returned rather than a Filter
            ' result. Changes a caller makes to it therefore reach every other reader of this
            ' SystemData.
            Return Me.NotesAttachLevels
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.NotesAttachLevel object by notesAttachLevelId.
    ''' </summary>
    Public ReadOnly Property NotesAttachLevel(ByVal notesAttachLevelId As Integer) As Objects.SystemData.NotesAttachLevel
        Get
            Return NotesAttachLevels.ItemByKey(Function(item) item.NotesAttachLevelId = notesAttachLevelId)
        End Get
    End Property

    Public ReadOnly Property NotesTypes As InsCollection(Of Objects.SystemData.NotesType)
        Get
            If m_NotesTypes Is Nothing Then m_NotesTypes = New InsCollection(Of Objects.SystemData.NotesType)
            Return m_NotesTypes
        End Get
    End Property
    ''' <summary>
    ''' Get returns a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.NotesType object's based on
    ''' the noteTypeId
    ''' </summary>
    Public ReadOnly Property NotesTypes(noteTypeId As Integer) As InsCollection(Of Objects.SystemData.NotesType)
        Get
            ' This returns a collection, unlike NotesType below, so every note type carrying this
            ' id comes back.
            Return Me.NotesTypes.Filter(Function(item) item.NotesTypeId = noteTypeId)
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.NotesType object by notesTypeId.
    ''' </summary>
    Public ReadOnly Property NotesType(ByVal noteTypeId As Integer) As Objects.SystemData.NotesType
        Get
            ' A single object for the same id that NotesTypes(noteTypeId) filters on.
            Return NotesTypes.ItemByKey(Function(item) item.NotesTypeId = noteTypeId)
        End Get
    End Property


    Public ReadOnly Property NotificationCategories As InsCollection(Of Objects.SystemData.NotificationCategory)
        Get
            If m_NotificationCategories Is Nothing Then m_NotificationCategories = New InsCollection(Of Objects.SystemData.NotificationCategory)
            Return m_NotificationCategories
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.NotificationCategory object by NotificationCategoryId.
    ''' </summary>
    Public ReadOnly Property NotificationCategory(ByVal NotificationCategoryId As Integer) As Objects.SystemData.NotificationCategory
        Get
            Return NotificationCategories.ItemByKey(Function(item) item.NotificationCategoryId = NotificationCategoryId)
        End Get
    End Property

    Public ReadOnly Property NotificationReasons As InsCollection(Of Objects.SystemData.NotificationReason)
        Get
            If m_NotificationReasons Is Nothing Then m_NotificationReasons = New InsCollection(Of Objects.SystemData.NotificationReason)
            Return m_NotificationReasons
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.NotificationReason object by notificationReasonId.
    ''' </summary>
    Public ReadOnly Property NotificationReason(ByVal notificationReasonId As Integer) As Objects.SystemData.NotificationReason
        Get
            Return NotificationReasons.ItemByKey(Function(item) item.NotificationReasonId = notificationReasonId)
        End Get
    End Property

    Public ReadOnly Property NotificationStatuses As InsCollection(Of Objects.SystemData.NotificationStatus)
        Get
            If m_NotificationStatuses Is Nothing Then m_NotificationStatuses = New InsCollection(Of Objects.SystemData.NotificationStatus)
            Return m_NotificationStatuses
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.NotificationStatus object by NotificationStatusId.
    ''' </summary>
    Public ReadOnly Property NotificationStatus(ByVal NotificationStatusId As Integer) As Objects.SystemData.NotificationStatus
        Get
            Return NotificationStatuses.ItemByKey(Function(item) item.NotificationStatusId = NotificationStatusId)
        End Get
    End Property

    Public ReadOnly Property NotificationTypes As InsCollection(Of Objects.SystemData.NotificationType)
        Get
            If m_NotificationTypes Is Nothing Then m_NotificationTypes = New InsCollection(Of Objects.SystemData.NotificationType)
            Return m_NotificationTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.NotificationType object by NotificationTypeId.
    ''' </summary>
    Public ReadOnly Property NotificationType(ByVal NotificationTypeId As Integer) As Objects.SystemData.NotificationType
        Get
            Return NotificationTypes.ItemByKey(Function(item) item.NotificationTypeId = NotificationTypeId)
        End Get
    End Property

    Public ReadOnly Property OdometerReadingTypes As InsCollection(Of Objects.SystemData.OdometerReadingType)
        Get
            If m_OdometerReadingTypes Is Nothing Then m_OdometerReadingTypes = New InsCollection(Of Objects.SystemData.OdometerReadingType)
            Return m_OdometerReadingTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.OdometerReadingType object by odometerReadingTypeId.
    ''' </summary>
    Public ReadOnly Property OdometerReadingTypes(ByVal odometerReadingTypeId As Integer) As Objects.SystemData.OdometerReadingType
        Get
            Return OdometerReadingTypes().ItemByKey(Function(item) item.OdometerReadingTypeId = odometerReadingTypeId)
        End Get
    End Property

    Public ReadOnly Property OutputTypes As InsCollection(Of Objects.SystemData.OutputType)
        Get
            If m_OutputTypes Is Nothing Then m_OutputTypes = New InsCollection(Of Objects.SystemData.OutputType)
            Return m_OutputTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.OutputType object by outputTypeId.
    ''' </summary>
    Public ReadOnly Property OutputType(ByVal outputTypeId As Integer) As Objects.SystemData.OutputType
        Get
            Return OutputTypes.ItemByKey(Function(item) item.OutputTypeId = outputTypeId)
        End Get
    End Property

    ' Move package part types to system data and add a filter for this
    ' that is by company state lob id.  Also removed the packagePartCount property from the
    ' package part type.  This is only used in the quoting part type code and that code was changed
    ' to have a set of sql queries associated with each package part type that can use the 
    ' package part type's table name to search for the amount of part of that package part type
    ' associated with that quote and what state specific rules the user is required to save against a
    ' specific package part type (like title part's regulated and unregulated rules).
    Public ReadOnly Property PackagePartTypes() As InsCollection(Of Objects.SystemData.PackagePartType)
        Get
            Return m_PackagePartTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.PackagePartType objects by parentCompanyStateLobId.
    ''' </summary>
    Public ReadOnly Property PackagePartTypes(ByVal parentCompanyStateLobId As Integer) As InsCollection(Of Objects.SystemData.PackagePartType)
        Get
            ' A part type is kept when its CompanyStateLobId is this id.
            Return Me.PackagePartTypes.Filter(Function(item) item.CompanyStateLobId = parentCompanyStateLobId)
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.PackagePartType object by packagePartTypeId.
    ''' </summary>
    Public ReadOnly Property PackagePartType(ByVal packagePartTypeId As Integer) As Objects.SystemData.PackagePartType
        Get
            Return PackagePartTypes.ItemByKey(Function(item) item.PackagePartTypeId = packagePartTypeId)
        End Get
    End Property

    Public ReadOnly Property PaymentProcessors As InsCollection(Of Objects.SystemData.PaymentProcessor)
        Get
            If m_PaymentProcessors Is Nothing Then m_PaymentProcessors = New InsCollection(Of Objects.SystemData.PaymentProcessor)
            Return m_PaymentProcessors
        End Get
    End Property

    Public ReadOnly Property PayrollDeductionTypes As InsCollection(Of Objects.SystemData.PayrollDeductionType)
        Get
            If m_PayrollDeductionTypes Is Nothing Then m_PayrollDeductionTypes = New InsCollection(Of Objects.SystemData.PayrollDeductionType)
            Return m_PayrollDeductionTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.PayrollDeductionType objects by PayRollDeductionTypeID.
    ''' </summary>
    Public ReadOnly Property PayrollDeductionTypes(ByVal PayRollDeductionTypeID As Integer) As InsCollection(Of Objects.SystemData.PayrollDeductionType)
        Get
            ' This returns a collection, unlike PayrollDeductionType, so every entry carrying this
            ' id comes back.
            Return Me.PayrollDeductionTypes.Filter(Function(item) item.PayrollDeductionTypeId = PayRollDeductionTypeID)
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.PayrollDeductionType object by PayrollDeductionTypeId.
    ''' </summary>
    Public ReadOnly Property PayrollDeductionType(ByVal PayrollDeductionTypeId As Integer) As Objects.SystemData.PayrollDeductionType
        Get
            Return PayrollDeductionTypes.ItemByKey(Function(item) item.PayrollDeductionTypeId = PayrollDeductionTypeId)
        End Get
    End Property
    
#End Region

#Region "Non-Serialized Data (referred to in GetDataForWcfInteraction)"

    Public ReadOnly Property PDetailFieldsType As InsCollection(Of Objects.SystemData.PDetailFieldsType)
        Get
            ' The property with no argument is the list. Passing a field name picks the filtering
            ' overload below.
            If m_PDetailFieldsType Is Nothing Then m_PDetailFieldsType = New InsCollection(Of Objects.SystemData.PDetailFieldsType)
            Return m_PDetailFieldsType
        End Get
    End Property
    ''' <summary>
    ''' Get a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.PDetailFieldsType objects by fieldname.
    ''' </summary>
    Public ReadOnly Property PDetailFieldsType(ByVal fieldName As String) As InsCollection(Of Objects.SystemData.PDetailFieldsType)
        Get
            ' Several entries may share one field name. The whole match is returned, in list
            ' order.
            Return Me.PDetailFieldsType.Filter(Function(item) item.FieldName = fieldName)
        End Get
    End Property

    Public ReadOnly Property PDetailTablesType As InsCollection(Of Objects.SystemData.PDetailTablesType)
        Get
            ' The property with no argument is the list. Passing a table name picks the filtering
            ' overload below.
            If m_PDetailTablesTypes Is Nothing Then m_PDetailTablesTypes = New InsCollection(Of Objects.SystemData.PDetailTablesType)
            Return m_PDetailTablesTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a collection containing zero or more Diamond.Common.StaticDataManager.Objects.SystemData.PDetailTablesType objects by tablename
    ''' </summary>
    Public ReadOnly Property PDetailTablesType(ByVal tableName As String) As InsCollection(Of Objects.SystemData.PDetailTablesType)
        Get
            ' Several entries may share one table name. The whole match is returned.
            Return Me.PDetailTablesType.Filter(Function(item) item.TableName = tableName)
        End Get
    End Property

    Public ReadOnly Property PerilTypes As InsCollection(Of Objects.SystemData.PerilType)
        Get
            If m_PerilTypes Is Nothing Then m_PerilTypes = New InsCollection(Of Objects.SystemData.PerilType)
            Return m_PerilTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.PerilType object by perilTypeId.
    ''' </summary>
    Public ReadOnly Property PerilType(ByVal perilTypeId As Integer) As Objects.SystemData.PerilType
        Get
            Return PerilTypes.ItemByKey(Function(item) item.PerilTypeId = perilTypeId)
        End Get
    End Property

    Public ReadOnly Property PhoneTypes As InsCollection(Of Objects.SystemData.PhoneType)
        Get
            If m_PhoneTypes Is Nothing Then m_PhoneTypes = New InsCollection(Of Objects.SystemData.PhoneType)
            Return m_PhoneTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.PhoneType object by phoneTypeId.
    ''' </summary>
    Public ReadOnly Property PhoneType(ByVal phoneTypeId As Integer) As Objects.SystemData.PhoneType
        Get
            ' Filter is used instead of ItemByKey so the number of matches can be checked.
            Dim collection = PhoneTypes.Filter(Function(item) DirectCast(item, Objects.SystemData.PhoneType).PhoneTypeId = phoneTypeId)
            ' Only a single match is returned. No match and a duplicate id both give Nothing, so
            ' two phone types sharing an id make that id unresolvable here.
            If collection IsNot Nothing AndAlso collection.Length = 1 Then
                Return collection.Item(0)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property PolicyFormStatusCodes As InsCollection(Of Objects.SystemData.PolicyFormStatusCode)
        Get
            If m_PolicyFormStatusCodes Is Nothing Then m_PolicyFormStatusCodes = New InsCollection(Of Objects.SystemData.PolicyFormStatusCode)
            Return m_PolicyFormStatusCodes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.PolicyFormStatusCode object by policyFormStatusCodeId.
    ''' </summary>
    Public ReadOnly Property PolicyFormStatusCode(ByVal policyFormStatusCodeId As Integer) As Objects.SystemData.PolicyFormStatusCode
        Get
            ' Filter is used instead of ItemByKey so the number of matches can be checked.
            Dim collection = PolicyFormStatusCodes.Filter(Function(item) DirectCast(item, Objects.SystemData.PolicyFormStatusCode).PolicyFormStatusCodeId = policyFormStatusCodeId)
            ' Only a single match is returned. No match and a duplicate id both give Nothing.
            If collection IsNot Nothing AndAlso collection.Length = 1 Then
                Return collection.Item(0)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property PrintDistributionTypes As InsCollection(Of Objects.SystemData.PrintDistributionType)
        Get
            If m_PrintDistributionTypes Is Nothing Then m_PrintDistributionTypes = New InsCollection(Of Objects.SystemData.PrintDistributionType)
            Return m_PrintDistributionTypes
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.PrintDistributionType object by printDistributionTypeId.
    ''' </summary>
    Public ReadOnly Property PrintDistributionType(ByVal printDistributionTypeId As Integer) As Objects.SystemData.PrintDistributionType
        Get
            Return PrintDistributionTypes.ItemByKey(Function(item) item.PrintDistributionTypeID = printDistributionTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Deprecated: In order to filter by policyPromoType, pass the policyPromoTypeId to the service call
    ''' </summary>
    <Obsolete("Use service call to get per promo type.")>
    Public ReadOnly Property PolicyPromoCategories As InsCollection(Of Objects.SystemData.PolicyPromoCategory)
        Get
            ' The promotion filters and PolicyPromoCategory read this list, so it remains their
            ' source even though the property is marked obsolete.
            If m_PolicyPromoCategories Is Nothing Then m_PolicyPromoCategories = New InsCollection(Of Objects.SystemData.PolicyPromoCategory)
            Return m_PolicyPromoCategories
        End Get
    End Property

    ''' <summary>
    ''' Filters by policyPromoTypeId as well as policy effective date, new business
    ''' New business use either save date or policy eff date, non-new business use policy eff date.
    ''' </summary>
    ''' <param name="policyPromoTypeId">Id that is used to find promotion categories which allow for that particular type</param>
    ''' <param name="policyEffDate">In new business use save date if policy eff date is sooner</param>
    ''' <param name="isNewBusiness">This is the true false if it is new business or not, used to flag if effective is on/before effective, or only on effective</param>
    ''' <remarks>Alternate to this function is the service call, which should now be used</remarks>
    Public ReadOnly Property PolicyPromoCategoriesFilterByPolicyPromoType(ByVal policyPromoTypeId As Integer, ByVal policyEffDate As InsDateTime, isNewBusiness As Boolean, ByVal company_id As Integer, ByVal state_id As Integer, ByVal lob_id As Integer) As InsCollection(Of Objects.SystemData.PolicyPromoCategory)
        Get
            'try and get the lob
            Dim foundCompanyStateLob As Diamond.Common.StaticDataManager.Objects.SystemData.CompanyStateLOB
            ' Zero means no company/state/LOB. It is still passed on as the id to match, so only
            ' promotion entries stored with a company/state/LOB id of 0 qualify.
            Dim companyStateLobId As Integer = 0
            ' All three ids are needed to find a row, so any zero skips the lookup.
            If company_id = 0 OrElse state_id = 0 OrElse lob_id = 0 Then
                companyStateLobId = 0
            Else
                foundCompanyStateLob = Me.CompanyStateLob(company_id, state_id, lob_id)
                ' When no row exists for the three ids, the id stays 0, which gives the same
                ' result as a missing id. Example: company 1, state 3 and LOB 5 with no matching
                ' row filter as if companyStateLobId were 0.
                If foundCompanyStateLob IsNot Nothing Then companyStateLobId = foundCompanyStateLob.CompanyStateLobId
            End If

            ' The date and new-business rules live in the overload that takes the resolved id, so
            ' both overloads always filter the same way.
            Return PolicyPromoCategoriesFilterByPolicyPromoType(policyPromoTypeId, policyEffDate, isNewBusiness, companyStateLobId)
        End Get
    End Property

    ''' <summary>
    ''' Gets the policy promo categories for the policy promo type contained in this SystemData object.
    ''' </summary>
    ''' <param name="isNewBusiness">If policy is is new business or not, to set the table to use in retrieval, and compare effective date against.  
    ''' If it is new business then effective date would be equal to the CompanyStateLobPromotionCategory_New.EffectiveDate, but if not equal to then effective on/after date to the CompanyStateLobPromotionCategory_New table </param>
    Public ReadOnly Property PolicyPromoCategoriesFilterByPolicyPromoType(ByVal policyPromoTypeId As Integer, ByVal policyEffDate As InsDateTime, isNewBusiness As Boolean, ByVal companyStateLobId As Integer) As InsCollection(Of Objects.SystemData.PolicyPromoCategory)
        Get
            ' Both branches replace this empty collection. A category is kept only when its
            ' PolicyPromoTypeId equals policyPromoTypeId and it has this company/state/LOB id and a
            ' matching NewEffectiveDate. New business needs an entry effective exactly on the policy date. Any
            ' other transaction accepts an entry effective on or before that date. Only the date
            ' part is compared, so the time of day never matters. Example: an entry effective one
            ' day before the policy date matches for a change but not for new business.
            Dim companyStateLobPromoCats As New InsCollection(Of Objects.SystemData.PolicyPromoCategory)

            'Policy promo categories filtered by PolicyPromoTypeId -- Different filters for new business and for change to policy
            If isNewBusiness Then
                'For New Business we need to make sure that we filter with an "effective on" clause.
                companyStateLobPromoCats = Me.PolicyPromoCategories.Filter(Function(item) item.PolicyPromoTypeId = policyPromoTypeId AndAlso
                        item.NewEffectiveDate.Date = policyEffDate.DateTime.Date AndAlso item.CompanyStateLobId = companyStateLobId)
            Else
                'For change to policy we need to make sure that we filter with an "effective on or after" clause, so that we can get all
                companyStateLobPromoCats = Me.PolicyPromoCategories.Filter(Function(item) item.PolicyPromoTypeId = policyPromoTypeId AndAlso
                        item.NewEffectiveDate.Date <= policyEffDate.DateTime.Date AndAlso item.CompanyStateLobId = companyStateLobId)
            End If

            Return companyStateLobPromoCats
        End Get
    End Property

    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.PolicyPromoCategory object by policyPromoCategoryId.
    ''' </summary>
    Public ReadOnly Property PolicyPromoCategory(ByVal policyPromoCategoryId As Integer) As Objects.SystemData.PolicyPromoCategory
        Get
            ' This reads the obsolete list directly, so it sees every category regardless of promo
            ' type or date.
            Return PolicyPromoCategories.ItemByKey(Function(item) item.PolicyPromoCategoryId = policyPromoCategoryId)
        End Get
    End Property

    Public ReadOnly Property PolicyPromoCategoriesStatic As InsCollection(Of Objects.SystemData.PolicyPromoCategoryStatic)
        Get
            If m_PolicyPromoCategoriesStatic Is Nothing Then m_PolicyPromoCategoriesStatic = New InsCollection(Of Objects.SystemData.PolicyPromoCategoryStatic)
            Return m_PolicyPromoCategoriesStatic
        End Get
    End Property
    ''' <summary>
    ''' Get a single Diamond.Common.StaticDataManager.Objects.SystemData.PolicyPromoCategoryStatic object by PolicyPromoCategoryId.
    ''' </summary>
    Public ReadOnly Property PolicyPromoCategoryStatic(ByVal PolicyPromoCategoryId As Integer) As Objects.SystemData.PolicyPromoCategoryStatic
        Get
            ' This list is separate from PolicyPromoCategories, although both are keyed by
            ' PolicyPromoCategoryId, so an id found in one need not be present in the other.
            Return PolicyPromoCategoriesStatic.ItemByKey(Function(item) item.PolicyPromoCategoryId = PolicyPromoCategoryId)
        End Get
    End Property

    Public ReadOnly Property PolicyPromoTypes As InsCollection(Of Objects.SystemData.PolicyPromoType)
        Get
            If m_PolicyPromoTypes Is Nothing Then m_PolicyPromoTypes = New InsCollection(Of Objects.SystemData.PolicyPromoType)
            Return m_PolicyPromoTypes
        End Get
    End Property
#End Region

End Class
End Namespace
