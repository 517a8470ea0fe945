' Gives read-only access to this version's reference lists, one block per category from warehouse
' protection classes through zone types. For most categories a plural property returns the stored
' InsCollection for that list, and a singular property taking an id finds one entry in it. Each
' singular lookup reads its list through the plural property rather than the field, passing
' ItemByKey a lambda that compares an id member of the entry with the argument. The getters here
' only read the lists and never change them.
Imports Diamond.Common.StaticDataManager.Objects
#Region "Imports statements"

Imports Newtonsoft.Json
Imports Diamond.Common.Objects

Imports Diamond.Common.Objects.Utilities
Imports Diamond.Common.Objects.Policy

Imports System.Runtime.Serialization

Imports Ralrolor.Common.Caching
Imports Diamond.Common.Caching

#End Region 'Imports statements

Namespace Global.Diamond.Common.StaticDataManager

    Partial Public Class VersionData : Inherits DataObjectBase

#Region "Properties"

#Region "WarehouseProtectionClassTypes"

        ''' <summary>
        ''' Looks up one warehouse protection class by id. It reads the list through
        ''' WarehouseProtectionClassTypes() rather than a field, and the empty parentheses let any
        ''' optional arguments take their defaults.
        ''' </summary>
        Public ReadOnly Property WarehouseProtectionClassType(ByVal warehouseProtectionClassId As Integer) As Objects.VersionData.WarehouseProtectionClassType
            Get
                ' The lambda is the whole matching rule: an entry qualifies when its
                ' WarehouseProtectionClassId equals the argument, so 12 selects the entry whose id
                ' is 12. ItemByKey, not this code, decides what comes back when no entry or more
                ' than one entry matches.
                Return WarehouseProtectionClassTypes().ItemByKey(Function(x As Objects.VersionData.WarehouseProtectionClassType) x.WarehouseProtectionClassId = warehouseProtectionClassId)
            End Get
        End Property

#End Region 'WarehouseProtectionClassTypes

#Region "WatchmanServiceTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for WatchmanServiceType below. editMode is optional and defaults to False,
        ''' so the lookup can read the list with no arguments.
        ''' </summary>
        Public ReadOnly Property WatchmanServiceTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WatchmanServiceType)
            Get
                Return Me.m_WatchmanServiceTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        ''' <summary>
        ''' Visual Basic ignores case in identifiers, so the parameter WatchmanServiceTypeId and the
        ''' entry member with the same spelling are the same name. Only the x. qualifier in the
        ''' lambda makes the left side refer to the entry, so that qualifier must stay if the lambda
        ''' is edited.
        ''' </summary>
        Public ReadOnly Property WatchmanServiceType(ByVal WatchmanServiceTypeId As Integer) As Objects.VersionData.WatchmanServiceType
            Get
                ' Goes through the WatchmanServiceTypes property instead of
                ' m_WatchmanServiceTypes, so the lookup and outside callers reach the list the
                ' same way.
                Return Me.WatchmanServiceTypes.ItemByKey(Function(x As Objects.VersionData.WatchmanServiceType) x.WatchmanServiceTypeId = WatchmanServiceTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WatchmanServiceTypes

#Region "WaterDamageLimitTypes"

#Region "Property"

        ''' <summary>
        ''' Holds the water damage limit entries that WaterDamageLimitType searches. The getter
        ''' returns the m_ field directly.
        ''' </summary>
        Public ReadOnly Property WaterDamageLimitTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WaterDamageLimitType)
            Get
                Return Me.m_WaterDamageLimitTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        Public ReadOnly Property WaterDamageLimitType(ByVal waterDamageLimitTypeId As Integer) As Objects.VersionData.WaterDamageLimitType
            Get
                ' Matches on WaterDamageLimitTypeId. For example, an argument of 7 picks the entry
                ' whose WaterDamageLimitTypeId is 7.
                Return Me.WaterDamageLimitTypes.ItemByKey(Function(x As Objects.VersionData.WaterDamageLimitType) x.WaterDamageLimitTypeId = waterDamageLimitTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WaterDamageLimitTypes

#Region "WaterSupplyTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for WaterSupplyType below, returned straight from its field.
        ''' </summary>
        Public ReadOnly Property WaterSupplyTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WaterSupplyType)
            Get
                Return Me.m_WaterSupplyTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        ''' <summary>
        ''' Unlike most lookups here, this id is a Short. A caller holding an Integer needs a
        ''' narrowing conversion, which fails for values outside -32768 to 32767. Under Option
        ''' Strict On, that conversion must be written explicitly.
        ''' </summary>
        Public ReadOnly Property WaterSupplyType(ByVal waterSupplyTypeId As Short) As Objects.VersionData.WaterSupplyType
            Get
                ' If WaterSupplyTypeId is a wider integer type than Short, Visual Basic widens the
                ' argument before the comparison in the lambda, so any Short that reaches here can
                ' be matched.
                Return Me.WaterSupplyTypes.ItemByKey(Function(x As Objects.VersionData.WaterSupplyType) x.WaterSupplyTypeId = waterSupplyTypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WaterSupplyTypes

#Region "WatercraftHullTypes"

#Region "Property"

        ''' <summary>
        ''' Holds the hull types that WatercraftHullType searches.
        ''' </summary>
        Public ReadOnly Property WatercraftHullTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WatercraftHullType)
            Get
                Return Me.m_WatercraftHullTypes
            End Get
        End Property

#End Region 'Property

#Region "Method"

        Public ReadOnly Property WatercraftHullType(ByVal watercraftHullTypeId As Integer) As Objects.VersionData.WatercraftHullType
            Get
                ' Selects the entry whose WatercraftHullTypeId equals the argument, reading the
                ' list through WatercraftHullTypes.
                Return Me.WatercraftHullTypes.ItemByKey(Function(x As Objects.VersionData.WatercraftHullType) x.WatercraftHullTypeId = watercraftHullTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WatercraftHullTypes

#Region "WatercraftHullMaterialTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for hull material lookups, kept separate from the hull type list above.
        ''' </summary>
        Public ReadOnly Property WatercraftHullMaterialTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WatercraftHullMaterialType)
            Get
                Return Me.m_WatercraftHullMaterialTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        ''' <summary>
        ''' Because ids are looked up per list, the same number passed here and to
        ''' WatercraftHullType can return two unrelated entries.
        ''' </summary>
        Public ReadOnly Property WatercraftHullMaterialType(ByVal watercraftHullMaterialTypeId As Integer) As Objects.VersionData.WatercraftHullMaterialType
            Get
                ' Compares WatercraftHullMaterialTypeId with the argument inside the predicate.
                Return Me.WatercraftHullMaterialTypes.ItemByKey(Function(x As Objects.VersionData.WatercraftHullMaterialType) x.WatercraftHullMaterialTypeId = watercraftHullMaterialTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WatercraftHullMaterialTypes

#Region "WatercraftHullDesignTypes"

#Region "Property"

        ''' <summary>
        ''' Holds the hull design entries that WatercraftHullDesignType searches.
        ''' </summary>
        Public ReadOnly Property WatercraftHullDesignTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WatercraftHullDesignType)
            Get
                Return Me.m_WatercraftHullDesignTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        Public ReadOnly Property WatercraftHullDesignType(ByVal watercraftHullDesignTypeId As Integer) As Objects.VersionData.WatercraftHullDesignType
            Get
                ' Selects the entry whose WatercraftHullDesignTypeId equals the argument.
                Return Me.WatercraftHullDesignTypes.ItemByKey(Function(x As Objects.VersionData.WatercraftHullDesignType) x.WatercraftHullDesignTypeId = watercraftHullDesignTypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WatercraftHullDesignTypes

#Region "WatercraftHullFuelTankTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for fuel tank lookups, returned straight from its field.
        ''' </summary>
        Public ReadOnly Property WatercraftHullFuelTankTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WatercraftHullFuelTankType)
            Get
                Return Me.m_WatercraftHullFuelTankTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        ''' <summary>
        ''' The all-lower-case parameter name is the same identifier as the entry member
        ''' WatercraftHullFuelTankTypeId, because Visual Basic ignores case. The x. qualifier in the
        ''' lambda is therefore what keeps the two apart.
        ''' </summary>
        Public ReadOnly Property WatercraftHullFuelTankType(ByVal watercrafthullfueltanktypeId As Integer) As Objects.VersionData.WatercraftHullFuelTankType
            Get
                ' Matches on WatercraftHullFuelTankTypeId. For example, an argument of 2 returns
                ' the entry whose fuel tank id is 2.
                Return Me.WatercraftHullFuelTankTypes.ItemByKey(Function(x As Objects.VersionData.WatercraftHullFuelTankType) x.WatercraftHullFuelTankTypeId = watercrafthullfueltanktypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WatercraftHullFuelTankTypes

#Region "WatercraftHullClassITypes"

#Region "Property"

        Public ReadOnly Property WatercraftHullClassITypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WatercraftHullClassIType)
            Get
                Return Me.m_WatercraftHullClassITypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        ''' <summary>
        ''' As with the fuel tank lookup, the lower-case parameter name matches the entry member
        ''' apart from case. The lambda relies on x. to read the entry's value.
        ''' </summary>
        Public ReadOnly Property WatercraftHullClassIType(ByVal watercrafthullclassitypeId As Integer) As Objects.VersionData.WatercraftHullClassIType
            Get
                ' Compares WatercraftHullClassITypeId with the argument.
                Return Me.WatercraftHullClassITypes.ItemByKey(Function(x As Objects.VersionData.WatercraftHullClassIType) x.WatercraftHullClassITypeId = watercrafthullclassitypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WatercraftHullClassITypes

#Region "WatercraftHullClassIITypes"

#Region "Property"

        ''' <summary>
        ''' Holds the Class II hull entries searched by WatercraftHullClassIIType.
        ''' </summary>
        Public ReadOnly Property WatercraftHullClassIITypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WatercraftHullClassIIType)
            Get
                Return Me.m_WatercraftHullClassIITypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        Public ReadOnly Property WatercraftHullClassIIType(ByVal watercrafthullclassiitypeId As Integer) As Objects.VersionData.WatercraftHullClassIIType
            Get
                ' Compares WatercraftHullClassIITypeId with the argument inside the predicate.
                Return Me.WatercraftHullClassIITypes.ItemByKey(Function(x As Objects.VersionData.WatercraftHullClassIIType) x.WatercraftHullClassIITypeId = watercrafthullclassiitypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WatercraftHullClassIITypes

#Region "WatercraftTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for WatercraftType, returned straight from its field.
        ''' </summary>
        Public ReadOnly Property WatercraftTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WatercraftType)
            Get
                Return Me.m_WatercraftTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        Public ReadOnly Property WatercraftType(ByVal watercraftTypeId As Integer) As Objects.VersionData.WatercraftType
            Get
                ' Selects the entry whose WatercraftTypeId equals the argument.
                Return Me.WatercraftTypes.ItemByKey(Function(x As Objects.VersionData.WatercraftType) x.WatercraftTypeId = watercraftTypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WatercraftTypes

#Region "WatercraftUseTypes"

#Region "Property"

        ''' <summary>
        ''' Holds the watercraft use entries that WatercraftUseType searches.
        ''' </summary>
        Public ReadOnly Property WatercraftUseTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WatercraftUseType)
            Get
                Return Me.m_WatercraftUseTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        Public ReadOnly Property WatercraftUseType(ByVal watercraftUseTypeId As Integer) As Objects.VersionData.WatercraftUseType
            Get
                ' The member is spelled WatercraftUseTypeID here. Identifiers in Visual Basic
                ' ignore case, so this is the same member as WatercraftUseTypeId, and the
                ' comparison works either way.
                Return Me.WatercraftUseTypes.ItemByKey(Function(x As Objects.VersionData.WatercraftUseType) x.WatercraftUseTypeID = watercraftUseTypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WatercraftUseTypes

#Region "WindBorneDebrisTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for WindBorneDebrisType below.
        ''' </summary>
        Public ReadOnly Property WindBorneDebrisTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WindBorneDebrisType)
            Get
                Return Me.m_WindBorneDebrisTypes
            End Get
        End Property

#End Region 'Property

#Region "Method"

        ''' <summary>
        ''' The id is a Byte, so only 0 to 255 can be passed. Converting a negative or larger
        ''' Integer to this parameter throws an OverflowException before the lookup runs.
        ''' </summary>
        Public ReadOnly Property WindBorneDebrisType(ByVal windBorneDebrisTypeId As Byte) As Objects.VersionData.WindBorneDebrisType
            Get
                ' The Byte argument is compared with WindBorneDebrisTypeId inside the lambda.
                ' Where the member is a wider integer type, the argument is widened first.
                Return Me.WindBorneDebrisTypes.ItemByKey(Function(x As Objects.VersionData.WindBorneDebrisType) x.WindBorneDebrisTypeId = windBorneDebrisTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WindBorneDebrisTypes

#Region "WindClassTypes"

#Region "Property"

        ''' <summary>
        ''' Holds the wind class entries that WindClassType searches.
        ''' </summary>
        Public ReadOnly Property WindClassTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WindClassType)
            Get
                Return Me.m_WindClassTypes
            End Get
        End Property

#End Region 'Property

#Region "Method"

        Public ReadOnly Property WindClassType(ByVal windClassTypeId As Integer) As Objects.VersionData.WindClassType
            Get
                ' Selects the entry whose WindClassTypeId equals the argument.
                Return Me.WindClassTypes.ItemByKey(Function(x As Objects.VersionData.WindClassType) x.WindClassTypeId = windClassTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WindClassTypes

#Region "WindPoolTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for WindPoolType, returned straight from its field.
        ''' </summary>
        Public ReadOnly Property WindPoolTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WindPoolType)
            Get
                Return Me.m_WindPoolTypes
            End Get
        End Property

#End Region 'Property

#Region "Method"

        Public ReadOnly Property WindPoolType(ByVal windPoolTypeId As Integer) As Objects.VersionData.WindPoolType
            Get
                ' Matches on WindPoolTypeId. For example, 4 selects the pool entry with id 4.
                Return Me.WindPoolTypes.ItemByKey(Function(x As Objects.VersionData.WindPoolType) x.WindPoolTypeId = windPoolTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WindPoolTypes

#Region "WindProtectiveDevicesTypes"

#Region "Property"

        ''' <summary>
        ''' Holds the protective device entries that WindProtectiveDevicesType searches.
        ''' </summary>
        Public ReadOnly Property WindProtectiveDevicesTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WindProtectiveDevicesType)
            Get
                Return Me.m_WindProtectiveDevicesTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        Public ReadOnly Property WindProtectiveDevicesType(ByVal windProtectiveDevicesTypeId As Integer) As Objects.VersionData.WindProtectiveDevicesType
            Get
                ' Compares WindProtectiveDevicesTypeId with the argument, reading the list through
                ' the plural property.
                Return Me.WindProtectiveDevicesTypes.ItemByKey(Function(x As Objects.VersionData.WindProtectiveDevicesType) x.WindProtectiveDevicesTypeId = windProtectiveDevicesTypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WindProtectiveDevicesTypes

#Region "WindowProtections"

#Region "Property"

        ''' <summary>
        ''' Backing list for WindowProtection below, returned straight from its field.
        ''' </summary>
        Public ReadOnly Property WindowProtections(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WindowProtection)
            Get
                Return Me.m_WindowProtections
            End Get
        End Property

#End Region 'Property

#Region "Method"

        Public ReadOnly Property WindowProtection(ByVal windowProtectionId As Integer) As Objects.VersionData.WindowProtection
            Get
                ' Matches on WindowProtectionId.
                Return Me.WindowProtections.ItemByKey(Function(x As Objects.VersionData.WindowProtection) x.WindowProtectionId = windowProtectionId)
            End Get
        End Property


#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WindowProtections

#Region "WindResistiveTypes"

#Region "Property"

        ''' <summary>
        ''' Holds the wind resistive entries that WindResistiveType searches.
        ''' </summary>
        Public ReadOnly Property WindResistiveTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WindResistiveType)
            Get
                Return Me.m_WindResistiveTypes
            End Get
        End Property

#End Region 'Property

#Region "Method"

        Public ReadOnly Property WindResistiveType(ByVal windResistiveTypeId As Integer) As Objects.VersionData.WindResistiveType
            Get
                ' Selects the entry whose WindResistiveTypeId equals the argument.
                Return Me.WindResistiveTypes.ItemByKey(Function(x As Objects.VersionData.WindResistiveType) x.WindResistiveTypeId = windResistiveTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WindResistiveTypes

#Region "WindStormConstructionTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for windstorm construction lookups.
        ''' </summary>
        Public ReadOnly Property WindStormConstructionTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WindStormConstructionType)
            Get
                Return Me.m_WindStormConstructionTypes
            End Get
        End Property

#End Region 'Property

#Region "Method"

        Public ReadOnly Property WindStormConstructionType(ByVal windStormConstructionTypeId As Integer) As Objects.VersionData.WindStormConstructionType
            Get
                ' Matches on WindStormConstructionTypeId through the WindStormConstructionTypes
                ' property.
                Return Me.WindStormConstructionTypes.ItemByKey(Function(x As Objects.VersionData.WindStormConstructionType) x.WindStormConstructionTypeId = windStormConstructionTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WindStormConstructionTypes

#Region "WindStormCoverageTypes"

#Region "Property"

        ''' <summary>
        ''' Holds the windstorm coverage entries that WindStormCoverageType searches. This list is
        ''' separate from the construction list above.
        ''' </summary>
        Public ReadOnly Property WindStormCoverageTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WindStormCoverageType)
            Get
                Return Me.m_WindStormCoverageTypes
            End Get
        End Property

#End Region 'Property

#Region "Method"

        Public ReadOnly Property WindStormCoverageType(ByVal windStormCoverageTypeId As Integer) As Objects.VersionData.WindStormCoverageType
            Get
                ' Selects the entry whose WindStormCoverageTypeId equals the argument.
                Return Me.WindStormCoverageTypes.ItemByKey(Function(x As Objects.VersionData.WindStormCoverageType) x.WindStormCoverageTypeId = windStormCoverageTypeId)
            End Get
        End Property

#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WindStormCoverageTypes

#Region "WoodStoveTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for WoodStoveType, returned straight from its field.
        ''' </summary>
        Public ReadOnly Property WoodStoveTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WoodStoveType)
            Get
                Return Me.m_WoodStoveTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        Public ReadOnly Property WoodStoveType(ByVal woodStoveTypeId As Integer) As Objects.VersionData.WoodStoveType
            Get
                ' Matches on WoodStoveTypeId. For example, 1 selects the stove entry whose id is
                ' 1.
                Return Me.WoodStoveTypes.ItemByKey(Function(x As Objects.VersionData.WoodStoveType) x.WoodStoveTypeId = woodStoveTypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WoodStoveTypes

#Region "WorkLossExclusions"

#Region "Property"

        ''' <summary>
        ''' Holds the work loss exclusion entries searched by WorkLossExclusion below.
        ''' </summary>
        Public ReadOnly Property WorkLossExclusions(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.WorkLossExclusion)
            Get
                Return Me.m_WorkLossExclusions
            End Get
        End Property

#End Region 'Property

#Region "Method"

        ''' <summary>
        ''' Unlike the other lookups, the match here is on an entry member without an Id suffix.
        ''' Renaming that member means changing this predicate as well.
        ''' </summary>
        Public ReadOnly Property WorkLossExclusion(ByVal WorkLossExclusionId As Integer) As Objects.VersionData.WorkLossExclusion
            Get
                ' The entry's WorkLossExclusion holds its id. The x. prefix keeps the entry's
                ' value apart from the argument.
                Return Me.WorkLossExclusions.ItemByKey(Function(x As Objects.VersionData.WorkLossExclusion) x.WorkLossExclusion = WorkLossExclusionId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'WorkLossExclusions

#Region "YearTypes"

#Region "Property"

        ''' <summary>
        ''' Backing list for YearType, returned straight from its field.
        ''' </summary>
        Public ReadOnly Property YearTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.YearType)
            Get
                Return Me.m_YearTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        Public ReadOnly Property YearType(ByVal yearTypeId As Integer) As Objects.VersionData.YearType
            Get
                ' Selects the entry whose YearTypeId equals the argument.
                Return Me.YearTypes.ItemByKey(Function(x As Objects.VersionData.YearType) x.YearTypeId = yearTypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'YearTypes

#Region "ZoneTypes"

#Region "Property"
        ''' <summary>
        ''' Holds the zone entries that ZoneType searches. This is the last list in this part of
        ''' VersionData.
        ''' </summary>
        Public ReadOnly Property ZoneTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ZoneType)
            Get
                Return Me.m_ZoneTypes
            End Get
        End Property
#End Region 'Property

#Region "Method"

        Public ReadOnly Property ZoneType(ByVal zoneTypeId As Integer) As Objects.VersionData.ZoneType
            Get
                ' Matches on ZoneTypeId in the same way as every lookup above, reading the list
                ' through ZoneTypes rather than m_ZoneTypes.
                Return Me.ZoneTypes.ItemByKey(Function(x As Objects.VersionData.ZoneType) x.ZoneTypeId = zoneTypeId)
            End Get
        End Property
#End Region 'Method

#Region "Member"


#End Region 'Member

#End Region 'ZoneTypes

#End Region 'Properties

    End Class

End Namespace
