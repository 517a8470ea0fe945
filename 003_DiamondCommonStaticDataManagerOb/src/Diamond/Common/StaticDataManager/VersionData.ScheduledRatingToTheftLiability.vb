Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums
Imports System.Xml.XPath

Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class VersionData
        Inherits DataObjectBase

#Region " Properties "

#Region " ScheduledRatingReasonType "

        ''' <summary>
        ''' Looks up by reason id alone and ignores the risk characteristic of the entry.
        ''' </summary>
        Public ReadOnly Property ScheduledRatingReasonType(ByVal scheduledRatingReasonTypeId As Byte) As Objects.VersionData.ScheduledRatingReasonType
            Get
                ' A one-argument call binds to this property, since the other overload needs two.
                ' When one reason id is listed under several risk characteristics, the row
                ' returned depends on how ItemByKey picks among several matches.
                Return Me.ScheduledRatingReasonTypes.ItemByKey(Function(i) i.ScheduledRatingReasonTypeId.Equals(scheduledRatingReasonTypeId))
            End Get
        End Property

        ''' <summary>
        ''' Matches on the reason id and the risk characteristic together. When one reason id
        ''' appears under several risk characteristics, only this overload picks a specific row.
        ''' </summary>
        Public ReadOnly Property ScheduledRatingReasonType(ByVal scheduledRatingReasonTypeId As Integer, ByVal riskCharacteristicTypeId As Short) As Objects.VersionData.ScheduledRatingReasonType
            Get
                ' AndAlso joins the two tests and stops at the first False. So the risk
                ' characteristic is compared only on rows whose reason id already matches. For
                ' reason 7 and characteristic 2, a row with reason 7 and characteristic 3 fails
                ' the second test and is skipped.
                Return Me.ScheduledRatingReasonTypes.ItemByKey(Function(i) i.ScheduledRatingReasonTypeId.Equals(scheduledRatingReasonTypeId) AndAlso i.RiskCharacteristicTypeId.Equals(riskCharacteristicTypeId))
            End Get
        End Property

#End Region
#Region " SeatingCapacityType "

        ''' <summary>
        ''' Holds the whole seating capacity list. SeatingCapacityType below searches it through
        ''' this property, so both read the collection held in m_SeatingCapacityTypes at the time of
        ''' the call.
        ''' </summary>
        Public ReadOnly Property SeatingCapacityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SeatingCapacityType)
            Get
                Return Me.m_SeatingCapacityTypes
            End Get
        End Property

        ''' <summary>
        ''' Searches the list from SeatingCapacityTypes with its default editMode. Every
        ''' single-entry lookup in this file follows the same pattern.
        ''' </summary>
        Public ReadOnly Property SeatingCapacityType(ByVal seatingCapacityTypeId As Integer) As Objects.VersionData.SeatingCapacityType
            Get
                Return Me.SeatingCapacityTypes.ItemByKey(Function(i) i.SeatingCapacityTypeId.Equals(seatingCapacityTypeId))
            End Get
        End Property

#End Region
#Region " SecondaryClassType "

        ''' <summary>
        ''' Holds the whole secondary class list. Its SecondaryClassTypeId is the key that the usage
        ''' filter in the next region uses to tie usages to a class.
        ''' </summary>
        Public ReadOnly Property SecondaryClassTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SecondaryClassType)
            Get
                Return Me.m_SecondaryClassTypes
            End Get
        End Property

        Public ReadOnly Property SecondaryClassType(ByVal secondaryClassTypeId As Integer) As Objects.VersionData.SecondaryClassType
            Get
                ' Matches on SecondaryClassTypeId alone. The lambda is true for an entry only when
                ' its id equals the argument, for example 12 against 12.
                Return Me.SecondaryClassTypes.ItemByKey(Function(i) i.SecondaryClassTypeId.Equals(secondaryClassTypeId))
            End Get
        End Property

#End Region
#Region " SecondaryClassUsageType "

        ''' <summary>
        ''' Holds the usages of every secondary class together. Both the class filter and the pair
        ''' lookup below start from this one collection.
        ''' </summary>
        Public ReadOnly Property SecondaryClassUsageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SecondaryClassUsageType)
            Get
                Return Me.m_SecondaryClassUsageTypes
            End Get
        End Property

        ''' <summary>
        ''' Returns only usages that belong to the given secondary class. editMode is passed through
        ''' to the full list.
        ''' </summary>
        Public ReadOnly Property SecondaryClassUsageTypesFilteredBySecondaryClassTypeId(ByVal secondaryClassTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SecondaryClassUsageType)
            Get
                ' A usage is kept only if its SecondaryClassTypeId equals the argument. With class
                ' 12, a usage under class 12 stays and one under class 13 is dropped. An id that
                ' no usage carries lets none through.
                Return Me.SecondaryClassUsageTypes(editMode).Filter(Function(i) i.SecondaryClassTypeId.Equals(secondaryClassTypeId))
            End Get
        End Property

        ''' <summary>
        ''' The key is the pair of ids. The usage id is matched only among usages of the secondary
        ''' class given first.
        ''' </summary>
        Public ReadOnly Property SecondaryClassUsageType(ByVal secondaryClassTypeId As Integer, ByVal secondaryClassUsageTypeId As Integer) As Objects.VersionData.SecondaryClassUsageType
            Get
                ' No editMode is passed here, so the class filter runs on the list with its
                ' default editMode before the usage id is matched.
                Return Me.SecondaryClassUsageTypesFilteredBySecondaryClassTypeId(secondaryClassTypeId).ItemByKey(Function(i) i.SecondaryClassUsageTypeId.Equals(secondaryClassUsageTypeId))
            End Get
        End Property

#End Region
#Region " SecondaryHeatingType "

        ''' <summary>
        ''' Holds the secondary heating list that SecondaryHeatingType below searches.
        ''' </summary>
        Public ReadOnly Property SecondaryHeatingTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SecondaryHeatingType)
            Get
                Return Me.m_SecondaryHeatingTypes
            End Get
        End Property

        Public ReadOnly Property SecondaryHeatingType(ByVal secondaryHeatingTypeId As Integer) As Objects.VersionData.SecondaryHeatingType
            Get
                ' Compares each entry's SecondaryHeatingTypeId with the argument through Equals.
                ' The argument is an Integer.
                Return Me.SecondaryHeatingTypes.ItemByKey(Function(i) i.SecondaryHeatingTypeId.Equals(secondaryHeatingTypeId))
            End Get
        End Property

#End Region
#Region " SecuredCommunityType "

        ''' <summary>
        ''' Holds the secured community list. Its single-entry lookup reads it through this
        ''' property, not through the field directly.
        ''' </summary>
        Public ReadOnly Property SecuredCommunityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SecuredCommunityType)
            Get
                Return Me.m_SecuredCommunityTypes
            End Get
        End Property

        Public ReadOnly Property SecuredCommunityType(ByVal securedCommunityTypeId As Integer) As Objects.VersionData.SecuredCommunityType
            Get
                ' Finds the secured community entry whose SecuredCommunityTypeId equals the
                ' argument.
                Return Me.SecuredCommunityTypes.ItemByKey(Function(i) i.SecuredCommunityTypeId.Equals(securedCommunityTypeId))
            End Get
        End Property

#End Region
#Region " ShutterType "

        ''' <summary>
        ''' ShutterTypes and StormShutterTypes further down are separate properties over separate
        ''' fields. An id found in one says nothing about the other.
        ''' </summary>
        Public ReadOnly Property ShutterTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ShutterType)
            Get
                Return Me.m_ShutterTypes
            End Get
        End Property

        Public ReadOnly Property ShutterType(ByVal shutterTypeId As Integer) As Objects.VersionData.ShutterType
            Get
                ' Searches ShutterTypes only, keyed by ShutterTypeId.
                Return Me.ShutterTypes.ItemByKey(Function(i) i.ShutterTypeId.Equals(shutterTypeId))
            End Get
        End Property

#End Region
#Region " SizeType "

        ''' <summary>
        ''' Holds size types for every vehicle rating. SizeType searches it whole, while
        ''' SizeTypesFilteredByVehicleRatingTypeId narrows it to one rating.
        ''' </summary>
        Public ReadOnly Property SizeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SizeType)
            Get
                Return Me.m_SizeTypes
            End Get
        End Property

        ''' <summary>
        ''' Searches the full list and does not apply the vehicle rating filter, so a size type of
        ''' another vehicle rating can be returned.
        ''' </summary>
        Public ReadOnly Property SizeType(ByVal sizeTypeId As Integer) As Objects.VersionData.SizeType
            Get
                Return Me.SizeTypes.ItemByKey(Function(i) i.SizeTypeId.Equals(sizeTypeId))
            End Get
        End Property

        ''' <summary>
        ''' Keeps only size types whose vehicle rating type matches. editMode is passed through to
        ''' SizeTypes.
        ''' </summary>
        Public ReadOnly Property SizeTypesFilteredByVehicleRatingTypeId(ByVal vehicleRatingTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SizeType)
            Get
                ' For vehicle rating 2, a row with VehicleRatingTypeId 2 stays and a row with 3 is
                ' dropped. The size type id plays no part in this filter.
                Return Me.SizeTypes(editMode).Filter(Function(i) i.VehicleRatingTypeId.Equals(vehicleRatingTypeId))
            End Get
        End Property

#End Region
#Region " SnowballError "

        ''' <summary>
        ''' Holds the SnowballError entries, keyed by SnowballErrorId for the lookup below.
        ''' </summary>
        Public ReadOnly Property SnowballErrors(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SnowballError)
            Get
                Return Me.m_SnowballErrors
            End Get
        End Property

        Public ReadOnly Property SnowballError(ByVal snowballErrorId As Integer) As Objects.VersionData.SnowballError
            Get
                ' Matches on SnowballErrorId alone.
                Return Me.SnowballErrors.ItemByKey(Function(i) i.SnowballErrorId.Equals(snowballErrorId))
            End Get
        End Property

#End Region
#Region " SnowplowOperationsType "

        ''' <summary>
        ''' Holds the snowplow operations list that SnowplowOperationsType below searches.
        ''' </summary>
        Public ReadOnly Property SnowplowOperationsTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SnowplowOperationsType)
            Get
                Return Me.m_SnowplowOperationsTypes
            End Get
        End Property

        Public ReadOnly Property SnowplowOperationsType(ByVal snowplowOperationsTypeId As Integer) As Objects.VersionData.SnowplowOperationsType
            Get
                ' Finds the entry whose SnowplowOperationsTypeId equals the argument.
                Return Me.SnowplowOperationsTypes.ItemByKey(Function(i) i.SnowplowOperationsTypeId.Equals(snowplowOperationsTypeId))
            End Get
        End Property

#End Region
#Region " SpaceHeaterType "

        ''' <summary>
        ''' Holds the space heater list used by SpaceHeaterType.
        ''' </summary>
        Public ReadOnly Property SpaceHeaterTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SpaceHeaterType)
            Get
                Return Me.m_SpaceHeaterTypes
            End Get
        End Property

        Public ReadOnly Property SpaceHeaterType(ByVal spaceheaterTypeId As Integer) As Objects.VersionData.SpaceHeaterType
            Get
                ' The parameter is spelled spaceheaterTypeId with a lower-case h. Names ignore
                ' case in Visual Basic, so this is still the argument being compared with each
                ' entry's SpaceHeaterTypeId.
                Return Me.SpaceHeaterTypes.ItemByKey(Function(i) i.SpaceHeaterTypeId.Equals(spaceheaterTypeId))
            End Get
        End Property

#End Region
#Region " SpecialClassCodeType "

        ''' <summary>
        ''' Holds the special class code list used by SpecialClassCodeType below.
        ''' </summary>
        Public ReadOnly Property SpecialClassCodeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SpecialClassCodeType)
            Get
                Return Me.m_SpecialClassCodeTypes
            End Get
        End Property

        Public ReadOnly Property SpecialClassCodeType(ByVal specialClassCodeTypeId As Integer) As Objects.VersionData.SpecialClassCodeType
            Get
                ' Matches on SpecialClassCodeTypeId only.
                Return Me.SpecialClassCodeTypes.ItemByKey(Function(i) i.SpecialClassCodeTypeId.Equals(specialClassCodeTypeId))
            End Get
        End Property

#End Region
#Region " SpeciesType "

        ''' <summary>
        ''' Holds the species list used by SpeciesType below.
        ''' </summary>
        Public ReadOnly Property SpeciesTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SpeciesType)
            Get
                Return Me.m_SpeciesTypes
            End Get
        End Property

        Public ReadOnly Property SpeciesType(ByVal speciesTypeId As Integer) As Objects.VersionData.SpeciesType
            Get
                ' Finds the species entry whose SpeciesTypeId equals the argument.
                Return Me.SpeciesTypes.ItemByKey(Function(i) i.SpeciesTypeId.Equals(speciesTypeId))
            End Get
        End Property

#End Region
#Region " SpecifiedPerilsType "

        ''' <summary>
        ''' Holds the specified perils list used by SpecifiedPerilsType below.
        ''' </summary>
        Public ReadOnly Property SpecifiedPerilsTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SpecifiedPerilsType)
            Get
                Return Me.m_SpecifiedPerilsTypes
            End Get
        End Property

        Public ReadOnly Property SpecifiedPerilsType(ByVal specifiedPerilsTypeId As Integer) As Objects.VersionData.SpecifiedPerilsType
            Get
                ' Matches on SpecifiedPerilsTypeId only.
                Return Me.SpecifiedPerilsTypes.ItemByKey(Function(i) i.SpecifiedPerilsTypeId.Equals(specifiedPerilsTypeId))
            End Get
        End Property

#End Region
#Region " SprinklerType "

        ''' <summary>
        ''' Holds the sprinkler list used by SprinklerType below.
        ''' </summary>
        Public ReadOnly Property SprinklerTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SprinklerType)
            Get
                Return Me.m_SprinklerTypes
            End Get
        End Property

        Public ReadOnly Property SprinklerType(ByVal sprinklerTypeId As Integer) As Objects.VersionData.SprinklerType
            Get
                ' Finds the sprinkler entry whose SprinklerTypeId equals the argument.
                Return Me.SprinklerTypes.ItemByKey(Function(i) i.SprinklerTypeId.Equals(sprinklerTypeId))
            End Get
        End Property

#End Region
#Region " SR22Type "

        ''' <summary>
        ''' Holds the SR22Type entries that SR22Type below searches by SR22TypeId.
        ''' </summary>
        Public ReadOnly Property SR22Types(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SR22Type)
            Get
                Return Me.m_SR22Types
            End Get
        End Property

        Public ReadOnly Property SR22Type(ByVal sr22TypeId As Integer) As Objects.VersionData.SR22Type
            Get
                ' The parameter sr22TypeId and the member SR22TypeId differ only in case. The i.
                ' qualifier marks the entry's member, and the bare name is the argument.
                Return Me.SR22Types.ItemByKey(Function(i) i.SR22TypeId.Equals(sr22TypeId))
            End Get
        End Property

#End Region
#Region " SR50FilingRequiredType "

        ''' <summary>
        ''' Holds the SR50FilingRequiredType entries that the single-entry lookup below searches.
        ''' </summary>
        Public ReadOnly Property SR50FilingRequiredTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SR50FilingRequiredType)
            Get
                Return Me.m_SR50FilingRequiredTypes
            End Get
        End Property

        Public ReadOnly Property SR50FilingRequiredType(ByVal sr50FilingRequiredTypeId As Integer) As Objects.VersionData.SR50FilingRequiredType
            Get
                ' Matches on SR50FilingRequiredTypeId only.
                Return Me.SR50FilingRequiredTypes.ItemByKey(Function(i) i.SR50FilingRequiredTypeId.Equals(sr50FilingRequiredTypeId))
            End Get
        End Property

#End Region
#Region " StateActType "

        ''' <summary>
        ''' Holds the state act list used by StateActType below.
        ''' </summary>
        Public ReadOnly Property StateActTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.StateActType)
            Get
                Return Me.m_StateActTypes
            End Get
        End Property

        Public ReadOnly Property StateActType(ByVal stateActTypeId As Integer) As Objects.VersionData.StateActType
            Get
                ' Finds the entry whose StateActTypeId equals the argument.
                Return Me.StateActTypes.ItemByKey(Function(i) i.StateActTypeId.Equals(stateActTypeId))
            End Get
        End Property

#End Region
#Region " SteelType "

        ''' <summary>
        ''' Holds the steel list used by SteelType below.
        ''' </summary>
        Public ReadOnly Property SteelTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SteelType)
            Get
                Return Me.m_SteelTypes
            End Get
        End Property

        Public ReadOnly Property SteelType(ByVal steelTypeId As Integer) As Objects.VersionData.SteelType
            Get
                ' Matches on SteelTypeId only.
                Return Me.SteelTypes.ItemByKey(Function(i) i.SteelTypeId.Equals(steelTypeId))
            End Get
        End Property

#End Region
#Region " StorageContainerType "

        ''' <summary>
        ''' StorageContainerTypes and StorageTypes below are separate lists with their own ids. Pass
        ''' each lookup an id from its own list.
        ''' </summary>
        Public ReadOnly Property StorageContainerTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.StorageContainerType)
            Get
                Return Me.m_StorageContainerTypes
            End Get
        End Property

        Public ReadOnly Property StorageContainerType(ByVal storageContainerTypeId As Integer) As Objects.VersionData.StorageContainerType
            Get
                ' Finds the storage container entry whose StorageContainerTypeId equals the
                ' argument.
                Return Me.StorageContainerTypes.ItemByKey(Function(i) i.StorageContainerTypeId.Equals(storageContainerTypeId))
            End Get
        End Property

#End Region
#Region " StorageType "

        ''' <summary>
        ''' Holds the storage list used by StorageType below.
        ''' </summary>
        Public ReadOnly Property StorageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.StorageType)
            Get
                Return Me.m_StorageTypes
            End Get
        End Property

        Public ReadOnly Property StorageType(ByVal storageTypeId As Integer) As Objects.VersionData.StorageType
            Get
                ' Matches on StorageTypeId only, against StorageTypes and not
                ' StorageContainerTypes.
                Return Me.StorageTypes.ItemByKey(Function(i) i.StorageTypeId.Equals(storageTypeId))
            End Get
        End Property

#End Region
#Region " StormShutterType "
        ''' <summary>
        ''' Holds the storm shutter list, kept apart from ShutterTypes above.
        ''' </summary>
        Public ReadOnly Property StormShutterTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.StormShutterType)
            Get
                Return Me.m_StormShutterTypes
            End Get
        End Property

        Public ReadOnly Property StormShutterType(ByVal stormshutterTypeId As Integer) As Objects.VersionData.StormShutterType
            Get
                ' Visual Basic names are case-insensitive, so the lower-case s in
                ' StormshutterTypeId does not name a different member.
                Return Me.StormShutterTypes.ItemByKey(Function(i) i.StormshutterTypeId.Equals(stormshutterTypeId))
            End Get
        End Property

#End Region
#Region " StructureType "

        ''' <summary>
        ''' Holds the structure list. StructureType and StructureTypeIsCategoryType both read it
        ''' through this property.
        ''' </summary>
        Public ReadOnly Property StructureTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.StructureType)
            Get
                Return Me.m_StructureTypes
            End Get
        End Property

        Public ReadOnly Property StructureType(ByVal structureTypeId As Integer) As Objects.VersionData.StructureType
            Get
                ' Matches on StructureTypeId alone and ignores CategoryTypeId.
                ' StructureTypeIsCategoryType below tests the id and the category together.
                Return Me.StructureTypes.ItemByKey(Function(i) i.StructureTypeId.Equals(structureTypeId))
            End Get
        End Property

        ''' <summary>
        ''' Tells whether the structure type with this id is listed under the given category.
        ''' </summary>
        Public ReadOnly Property StructureTypeIsCategoryType(ByVal structureTypeId As Integer, ByVal categoryTypeId As Enums.CategoryType) As Boolean
            Get
                ' This is True only for exactly one match. No match gives False, and so do
                ' duplicates: two rows with structure 4 and the same category give a count of 2,
                ' and the result is False.
                Return Me.StructureTypes.Filter(Function(i) i.StructureTypeId.Equals(structureTypeId) AndAlso i.CategoryTypeId.Equals(categoryTypeId)).Count = 1
            End Get
        End Property

#End Region
#Region " StructureUsage "

        ''' <summary>
        ''' Holds the structure usage list. It is separate from StructureTypes, so a structure usage
        ''' id is not a structure type id.
        ''' </summary>
        Public ReadOnly Property StructureUsages(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.StructureUsage)
            Get
                Return Me.m_StructureUsages
            End Get
        End Property

        Public ReadOnly Property StructureUsage(ByVal structureUsageId As Integer) As Objects.VersionData.StructureUsage
            Get
                ' Finds the entry whose StructureUsageId equals the argument.
                Return Me.StructureUsages.ItemByKey(Function(i) i.StructureUsageId.Equals(structureUsageId))
            End Get
        End Property

#End Region
#Region " StudentMiles "

        ''' <summary>
        ''' The list is named StudentMiless, with a trailing s, and the single-entry lookup is
        ''' StudentMiles. Callers get the whole list only through the longer name.
        ''' </summary>
        Public ReadOnly Property StudentMiless(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.StudentMiles)
            Get
                Return Me.m_StudentMiless
            End Get
        End Property

        Public ReadOnly Property StudentMiles(ByVal studentMilesId As Integer) As Objects.VersionData.StudentMiles
            Get
                ' Matches on StudentMilesId only, searching through StudentMiless.
                Return Me.StudentMiless.ItemByKey(Function(i) i.StudentMilesId.Equals(studentMilesId))
            End Get
        End Property

#End Region
#Region " StudentType "

        ''' <summary>
        ''' Holds the student type list used by StudentType below.
        ''' </summary>
        Public ReadOnly Property StudentTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.StudentType)
            Get
                Return Me.m_StudentTypes
            End Get
        End Property

        Public ReadOnly Property StudentType(ByVal StudentTypeId As Integer) As Objects.VersionData.StudentType
            Get
                ' The bare StudentTypeId is the parameter and i.StudentTypeId is the entry's
                ' member. Visual Basic ignores case, so only the i. qualifier tells them apart.
                Return Me.StudentTypes.ItemByKey(Function(i) i.StudentTypeId.Equals(StudentTypeId))
            End Get
        End Property

#End Region
#Region " StabilityType "

        ''' <summary>
        ''' Holds the stability list used by StabilityType below.
        ''' </summary>
        Public ReadOnly Property StabilityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.StabilityType)
            Get
                Return Me.m_StabilityTypes
            End Get
        End Property

        Public ReadOnly Property StabilityType(ByVal stabilityTypeId As Integer) As Objects.VersionData.StabilityType
            Get
                ' Finds the entry whose StabilityTypeId equals the argument.
                Return Me.StabilityTypes.ItemByKey(Function(i) i.StabilityTypeId.Equals(stabilityTypeId))
            End Get
        End Property

#End Region
#Region " SubLineCodeType "

        ''' <summary>
        ''' Holds the sub-line code list used by SubLineCodeType below.
        ''' </summary>
        Public ReadOnly Property SubLineCodeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SubLineCodeType)
            Get
                Return Me.m_SubLineCodeTypes
            End Get
        End Property

        Public ReadOnly Property SubLineCodeType(ByVal subLineCodeTypeId As Integer) As Objects.VersionData.SubLineCodeType
            Get
                ' Matches on SubLineCodeTypeId only.
                Return Me.SubLineCodeTypes.ItemByKey(Function(i) i.SubLineCodeTypeId.Equals(subLineCodeTypeId))
            End Get
        End Property

#End Region
#Region " SubTypeType "

        ''' <summary>
        ''' Holds sub types for every vehicle rating. The filter and the single-entry lookup below
        ''' both start from it.
        ''' </summary>
        Public ReadOnly Property SubTypeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SubTypeType)
            Get
                Return Me.m_SubTypeTypes
            End Get
        End Property

        ''' <summary>
        ''' Keeps only sub types whose vehicle rating type matches. editMode is passed through to
        ''' SubTypeTypes.
        ''' </summary>
        Public ReadOnly Property SubTypeTypesFilteredByVehicleRatingType(ByVal vehicleRatingTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SubTypeType)
            Get
                ' For vehicle rating 4, only rows whose VehicleRatingTypeId is 4 remain. The sub
                ' type id is not tested here.
                Return Me.SubTypeTypes(editMode).Filter(Function(i) i.VehicleRatingTypeId.Equals(vehicleRatingTypeId))
            End Get
        End Property

        ''' <summary>
        ''' Searches the full list and does not apply the vehicle rating filter above, so a sub type
        ''' of another vehicle rating can be returned.
        ''' </summary>
        Public ReadOnly Property SubTypeType(ByVal subTypeTypeId As Integer) As Objects.VersionData.SubTypeType
            Get
                Return Me.SubTypeTypes.ItemByKey(Function(i) i.SubTypeTypeId.Equals(subTypeTypeId))
            End Get
        End Property

#End Region
#Region " SuperiorRiskType "

        ''' <summary>
        ''' Holds the superior risk list used by SuperiorRiskType below.
        ''' </summary>
        Public ReadOnly Property SuperiorRiskTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SuperiorRiskType)
            Get
                Return Me.m_SuperiorRiskTypes
            End Get
        End Property

        Public ReadOnly Property SuperiorRiskType(ByVal superiorRiskTypeId As Integer) As Objects.VersionData.SuperiorRiskType
            Get
                ' Finds the entry whose SuperiorRiskTypeId equals the argument.
                Return Me.SuperiorRiskTypes.ItemByKey(Function(i) i.SuperiorRiskTypeId.Equals(superiorRiskTypeId))
            End Get
        End Property

#End Region
#Region " SwimmingPoolLocationType "
        ''' <summary>
        ''' Holds the swimming pool location list used by the lookup below.
        ''' </summary>
        Public ReadOnly Property SwimmingPoolLocationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.SwimmingPoolLocationType)
            Get
                Return Me.m_SwimmingPoolLocationTypes
            End Get
        End Property

        Public ReadOnly Property SwimmingPoolLocationType(ByVal swimmingPoolLocationTypeId As Integer) As Objects.VersionData.SwimmingPoolLocationType
            Get
                ' Matches on SwimmingPoolLocationTypeId only.
                Return Me.SwimmingPoolLocationTypes.ItemByKey(Function(i) i.SwimmingPoolLocationTypeId.Equals(swimmingPoolLocationTypeId))
            End Get
        End Property

#End Region
#Region " TransactionReason "

        ''' <summary>
        ''' This overload takes only a Boolean. A single Integer argument, as in
        ''' TransactionReasons(5), binds to the transaction-type overload instead, because 5 matches
        ''' Integer exactly.
        ''' </summary>
        Public ReadOnly Property TransactionReasons(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.TransactionReason)
            Get
                Return Me.m_TransactionReasons
            End Get
        End Property

        ''' <summary>
        ''' Returns the reasons of one transaction type, taken from the list for the given editMode.
        ''' </summary>
        Public ReadOnly Property TransactionReasons(ByVal transTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.TransactionReason)
            Get
                ' The inner call passes one Boolean, so it binds to the one-parameter list
                ' overload above and not back to this property. If it bound here, the getter would
                ' call itself. A transaction type with no reasons lets none through the filter.
                Return Me.TransactionReasons(editMode).Filter(Function(i) i.TransTypeId.Equals(transTypeId))
            End Get
        End Property

        ''' <summary>
        ''' editMode has no default in this overload, so a two-argument call such as
        ''' TransactionReasons(5, True) binds to the transaction-type overload above and takes True
        ''' as editMode, never as status. Pass all three arguments to filter on status.
        ''' </summary>
        Public ReadOnly Property TransactionReasons(ByVal transTypeId As Integer, ByVal status As Boolean, ByVal editMode As Boolean) As InsCollection(Of Objects.VersionData.TransactionReason)
            Get
                ' Filters in two steps, by transaction type first and then by status, so only
                ' reasons of that type whose Status equals the flag remain. editMode is handed
                ' down unchanged to the first step.
                Return Me.TransactionReasons(transTypeId, editMode).Filter(Function(i) i.Status.Equals(status))
            End Get
        End Property

        Public ReadOnly Property TransactionReason(ByVal transReasonId As Integer) As Objects.VersionData.TransactionReason
            Get
                ' TransactionReasons with no argument resolves to the first overload, so this
                ' searches every reason and not one transaction type.
                Return Me.TransactionReasons.ItemByKey(Function(i) i.TransReasonId.Equals(transReasonId))
            End Get
        End Property

#End Region
#Region " TerritoryExposure "
        ''' <summary>
        ''' Holds the territory exposure list used by TerritoryExposure below.
        ''' </summary>
        Public ReadOnly Property TerritoryExposures(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.TerritoryExposure)
            Get
                Return Me.m_TerritoryExposures
            End Get
        End Property

        Public ReadOnly Property TerritoryExposure(ByVal territoryExposureId As Integer) As Objects.VersionData.TerritoryExposure
            Get
                ' Finds the entry whose TerritoryExposureId equals the argument.
                Return Me.TerritoryExposures.ItemByKey(Function(i) i.TerritoryExposureId.Equals(territoryExposureId))
            End Get
        End Property

#End Region
#Region " TerritoryGroup "
        ''' <summary>
        ''' Holds the territory group list. It is separate from TerritoryTypes below, so group ids
        ''' and type ids are looked up in different lists.
        ''' </summary>
        Public ReadOnly Property TerritoryGroups(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.TerritoryGroup)
            Get
                Return Me.m_TerritoryGroups
            End Get
        End Property

        Public ReadOnly Property TerritoryGroup(ByVal territoryGroupId As Integer) As Objects.VersionData.TerritoryGroup
            Get
                ' Matches on TerritoryGroupId only.
                Return Me.TerritoryGroups.ItemByKey(Function(i) i.TerritoryGroupId.Equals(territoryGroupId))
            End Get
        End Property

#End Region
#Region " TerritoryType "

        ''' <summary>
        ''' Holds the territory type list used by TerritoryType below.
        ''' </summary>
        Public ReadOnly Property TerritoryTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.TerritoryType)
            Get
                Return Me.m_TerritoryTypes
            End Get
        End Property

        Public ReadOnly Property TerritoryType(ByVal territoryTypeId As Integer) As Objects.VersionData.TerritoryType
            Get
                ' Finds the entry whose TerritoryTypeId equals the argument.
                Return Me.TerritoryTypes.ItemByKey(Function(i) i.TerritoryTypeId.Equals(territoryTypeId))
            End Get
        End Property

#End Region
#Region " TheftInstallationType "

        ''' <summary>
        ''' Holds the theft installation list used by TheftInstallationType below.
        ''' </summary>
        Public ReadOnly Property TheftInstallationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.TheftInstallationType)
            Get
                Return Me.m_TheftInstallationTypes
            End Get
        End Property

        Public ReadOnly Property TheftInstallationType(ByVal TheftInstallationTypeId As Integer) As Objects.VersionData.TheftInstallationType
            Get
                ' The bare TheftInstallationTypeId is the parameter and i.TheftInstallationTypeId
                ' is the entry's member. Only the i. qualifier tells them apart, since case is
                ' ignored.
                Return Me.TheftInstallationTypes.ItemByKey(Function(i) i.TheftInstallationTypeId.Equals(TheftInstallationTypeId))
            End Get
        End Property

#End Region
#Region " TheftLiabilityLimit "

        ''' <summary>
        ''' Holds the theft liability limit list used by TheftLiabilityLimit below.
        ''' </summary>
        Public ReadOnly Property TheftLiabilityLimits(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.TheftLiabilityLimit)
            Get
                Return Me.m_TheftLiabilityLimits
            End Get
        End Property

        Public ReadOnly Property TheftLiabilityLimit(ByVal theftLiabilityLimitId As Integer) As Objects.VersionData.TheftLiabilityLimit
            Get
                ' Matches on TheftLiabilityLimitId only. As in every single-entry lookup here, the
                ' list is read through its property with the default editMode.
                Return Me.TheftLiabilityLimits.ItemByKey(Function(i) i.TheftLiabilityLimitId.Equals(theftLiabilityLimitId))
            End Get
        End Property

#End Region

#End Region

    End Class

End Namespace
