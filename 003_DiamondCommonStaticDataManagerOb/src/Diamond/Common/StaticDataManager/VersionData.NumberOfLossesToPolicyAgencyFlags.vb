Option Strict On
Option Explicit On

Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class VersionData
    Inherits DataObjectBase

#Region "Public properties"

    ''' <summary>
    ''' A collection of number of losses
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of NumberOfLosses)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property NumberOfLossess(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NumberOfLosses)
        Get
            ' No loading or filtering happens here: the field is returned as held, and
            ' NumberOfLosses below searches through this getter.
            Return m_NumberOfLossess
        End Get
    End Property

    ''' <summary>
    ''' Gets the number of losses with the specified Id.
    ''' </summary>
    ''' <param name="numberOfLossesId">Id of the number of losses to get.</param>
    ''' <returns>The <see cref="NumberOfLosses"/> object whose code matches <paramref name="numberOfLossesId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="numberOfLossesId"/> does not correspond to a number of losses.</remarks>
    Public ReadOnly Property NumberOfLosses(ByVal numberOfLossesId As Integer) As Objects.VersionData.NumberOfLosses
        Get
            ' This calls the getter with no argument, so editMode stays at its default of False
            ' for the search. It matches on NumberOfLossesId.
            Return NumberOfLossess.ItemByKey(Function(item As Objects.VersionData.NumberOfLosses) item.NumberOfLossesId = numberOfLossesId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of number of pool tables types
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of NumberOfPoolTablesType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property NumberOfPoolTablesTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NumberOfPoolTablesType)
        Get
            ' The field is returned as held. NumberOfPoolTablesType searches through this getter.
            Return m_NumberOfPoolTablesTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the Number of Pool Tables Type with the specified Id.
    ''' </summary>
    ''' <param name="numberOfPoolTableTypeId">Id of the Number of Pool Tables Type to get.</param>
    ''' <returns>The <see cref="NumberOfPoolTablesType"/> object whose Id matches <paramref name="numberOfPoolTableTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="numberOfPoolTableTypeId"/> does not correspond to a Number of Pool Tables Type.</remarks>
    Public ReadOnly Property NumberOfPoolTablesType(ByVal numberOfPoolTableTypeId As Integer) As Objects.VersionData.NumberOfPoolTablesType
        Get
            ' The search runs with editMode at False and matches on NumberOfPoolTablesTypeId.
            Return NumberOfPoolTablesTypes.ItemByKey(Function(item As Objects.VersionData.NumberOfPoolTablesType) item.NumberOfPoolTablesTypeId = numberOfPoolTableTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of number of stories types
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of NumberOfStoriesType)"/></returns>
    Public ReadOnly Property NumberOfStoriesTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NumberOfStoriesType)
        Get
            ' The field is returned as held, and the single lookup below reads through this
            ' getter.
            Return m_NumberOfStoriesTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the number of stories type with the specified Id.
    ''' </summary>
    ''' <param name="numberOfStoriesTypeId">Id of the number of stories type to get.</param>
    ''' <returns>The <see cref="NumberOfStoriesType"/> object whose Id matches <paramref name="numberOfStoriesTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="numberOfStoriesTypeId"/> does not correspond to a number of stories type.</remarks>
    Public ReadOnly Property NumberOfStoriesType(ByVal numberOfStoriesTypeId As Integer) As Objects.VersionData.NumberOfStoriesType
        Get
            ' The search runs with editMode left at False and matches on NumberOfStoriesTypeId.
            Return NumberOfStoriesTypes.ItemByKey(Function(item As Objects.VersionData.NumberOfStoriesType) item.NumberOfStoriesTypeId = numberOfStoriesTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of number of Units
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of NumberOfUnits)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property NumberOfUnitss(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NumberOfUnits)
        Get
            ' The field is returned as held. NumberOfUnits searches through this getter.
            Return m_NumberOfUnitss
        End Get
    End Property

    ''' <summary>
    ''' Gets the number of Units with the specified Id.
    ''' </summary>
    ''' <param name="unitsId">Id of the number of Units to get.</param>
    ''' <returns>The <see cref="numberOfUnits"/> object whose code matches <paramref name="unitsId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="unitsId"/> does not correspond to a Unit.</remarks>
    Public ReadOnly Property NumberOfUnits(ByVal unitsId As Integer) As Objects.VersionData.NumberOfUnits
        Get
            ' The search runs with editMode at False and matches on NumberOfUnitsId against
            ' unitsId.
            Return NumberOfUnitss.ItemByKey(Function(item As Objects.VersionData.NumberOfUnits) item.UnitsId = unitsId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of occupancy code types
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OccupancyCode)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OccupancyCodes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OccupancyCode)
        Get
            ' The field is returned as held, and OccupancyCode searches through this getter.
            Return m_OccupancyCodes
        End Get
    End Property

    ''' <summary>
    ''' Gets the occupancy code with the specified Id.
    ''' </summary>
    ''' <param name="occupancyCodeId">Id of the occupancy code to get.</param>
    ''' <returns>The <see cref="OccupancyCode"/> object whose code matches <paramref name="occupancyCodeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="occupancyCodeId"/> does not correspond to a occupancy code.</remarks>
    Public ReadOnly Property OccupancyCode(ByVal occupancyCodeId As Integer) As Objects.VersionData.OccupancyCode
        Get
            ' The search runs with editMode at False and matches on OccupancyCodeId.
            Return OccupancyCodes.ItemByKey(Function(item As Objects.VersionData.OccupancyCode) item.OccupancyCodeId = occupancyCodeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of Occupancy Status
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OccupancyStatus)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OccupancyStatuses(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OccupancyStatus)
        Get
            ' The field is returned as held. OccupancyStatus reads through this getter.
            Return m_OccupancyStatuses
        End Get
    End Property

    ''' <summary>
    ''' Gets the Occupancy Status with the specified Id.
    ''' </summary>
    ''' <param name="occupancystatusid">Id of the occupancy status to get.</param>
    ''' <returns>The <see cref="OccupancyStatus"/> object whose code matches <paramref name="occupancystatusid"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="occupancystatusid"/> does not correspond to a Occupancy Status .</remarks>
    Public ReadOnly Property OccupancyStatus(ByVal occupancystatusid As Integer) As Objects.VersionData.OccupancyStatus
        Get
            ' The search runs with editMode at False and matches on OccupancyStatusId.
            Return OccupancyStatuses.ItemByKey(Function(item As Objects.VersionData.OccupancyStatus) item.OccupancyStatusId = occupancystatusid)
        End Get
    End Property


    ''' <summary>
    ''' A collection of occupancy types
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OccupancyType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OccupancyTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OccupancyType)
        Get
            ' The field is returned as held, and OccupancyType searches through this getter.
            Return m_OccupancyTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the occupancy type with the specified Id.
    ''' </summary>
    ''' <param name="occupancyTypeId">Id of the Occupancy Type to get.</param>
    ''' <returns>The <see cref="OccupancyType"/> object whose code matches <paramref name="occupancyTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="occupancyTypeId"/> does not correspond to a Occupancy Type .</remarks>
    Public ReadOnly Property OccupancyType(ByVal occupancyTypeId As Integer) As Objects.VersionData.OccupancyType
        Get
            ' The search runs with editMode at False and matches on OccupancyTypeId.
            Return OccupancyTypes.ItemByKey(Function(item As Objects.VersionData.OccupancyType) item.OccupancyTypeId = occupancyTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of Occupations
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OccupationType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OccupationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OccupationType)
        Get
            ' The field is returned as held. OccupationType reads through this getter.
            Return m_OccupationTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the Occupations with the specified Id.
    ''' </summary>
    ''' <param name="occupationTypeId">Id of the occupation to get.</param>
    ''' <returns>The <see cref="OccupationType"/> object whose code matches <paramref name="occupationTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="occupationTypeId"/> does not correspond to a Occupation .</remarks>
    Public ReadOnly Property OccupationType(ByVal occupationTypeId As Integer) As Objects.VersionData.OccupationType
        Get
            ' The search runs with editMode at False and matches on OccupationTypeId.
            Return OccupationTypes.ItemByKey(Function(item As Objects.VersionData.OccupationType) item.OccupationTypeId = occupationTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of OpeningProtectionTypes
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OpeningProtectionType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OpeningProtectionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OpeningProtectionType)
        Get
            ' The field is returned as held, and OpeningProtectionType searches through this
            ' getter.
            Return m_OpeningProtectionTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OpeningProtectionType with the specified Id.
    ''' </summary>
    ''' <param name="openingProtectionTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="OpeningProtectionType"/> object whose code matches <paramref name="openingProtectionTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="openingProtectionTypeId"/> does not correspond to a OpeningProtectionType .</remarks>
    Public ReadOnly Property OpeningProtectionType(ByVal openingProtectionTypeId As Integer) As Objects.VersionData.OpeningProtectionType
        Get
            ' The search runs with editMode at False and matches on OpeningProtectionTypeId.
            Return OpeningProtectionTypes.ItemByKey(Function(item As Objects.VersionData.OpeningProtectionType) item.OpeningProtectionTypeId = openingProtectionTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of OperationTypes
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OperationType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OperationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OperationType)
        Get
            ' The field is returned as held. OperationType reads through this getter.
            Return m_OperationTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OperationType with the specified Id.
    ''' </summary>
    ''' <param name="operationTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="OperationType"/> object whose code matches <paramref name="operationTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="operationTypeId"/> does not correspond to a OperationType .</remarks>
    Public ReadOnly Property OperationType(ByVal operationTypeId As Integer) As Objects.VersionData.OperationType
        Get
            ' The search runs with editMode at False and matches on OperationTypeId.
            Return OperationTypes.ItemByKey(Function(item As Objects.VersionData.OperationType) item.OperationTypeId = operationTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of OperatorAgeType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OperatorAgeType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OperatorAgeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OperatorAgeType)
        Get
            ' The field is returned as held, and OperatorAgeType searches through this getter.
            Return m_OperatorAgeTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OperatorAgeType with the specified Id.
    ''' </summary>
    ''' <param name="operatorAgeTypeId">Id of the OperatorAgeType to get.</param>
    ''' <returns>The <see cref="OperatorAgeType"/> object whose code matches <paramref name="operatorAgeTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="operatorAgeTypeId"/> does not correspond to a OperatorAgeType .</remarks>
    Public ReadOnly Property OperatorAgeType(ByVal operatorAgeTypeId As Integer) As Objects.VersionData.OperatorAgeType
        Get
            ' The search runs with editMode at False and matches on OperatorAgeTypeId.
            Return OperatorAgeTypes.ItemByKey(Function(item As Objects.VersionData.OperatorAgeType) item.OperatorAgeTypeId = operatorAgeTypeId)
        End Get
    End Property


    ''' <summary>
    ''' A collection of OperatorTypes
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OperatorType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OperatorTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OperatorType)
        Get
            ' The field is returned as held. OperatorType reads through this getter.
            Return m_OperatorTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OperatorType with the specified Id.
    ''' </summary>
    ''' <param name="operatorTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="OperatorType"/> object whose code matches <paramref name="operatorTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="operatorTypeId"/> does not correspond to a OperatorType .</remarks>
    Public ReadOnly Property OperatorType(ByVal operatorTypeId As Integer) As Objects.VersionData.OperatorType
        Get
            ' The search runs with editMode at False and matches on OperatorTypeId.
            Return OperatorTypes.ItemByKey(Function(item As Objects.VersionData.OperatorType) item.OperatorTypeId = operatorTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of OperatorUseType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OperatorUseType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OperatorUseTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OperatorUseType)
        Get
            ' The field is returned as held, and OperatorUseType searches through this getter.
            Return m_OperatorUseTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OperatorUseType with the specified Id.
    ''' </summary>
    ''' <param name="operatorUseTypeId">Id of the Use Type to get.</param>
    ''' <returns>The <see cref="OperatorUseType"/> object whose code matches <paramref name="operatorUseTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="operatorUseTypeId"/> does not correspond to a OperatorUseType .</remarks>
    Public ReadOnly Property OperatorUseType(ByVal operatorUseTypeId As Integer) As Objects.VersionData.OperatorUseType
        Get
            ' The search runs with editMode at False and matches on OperatorUseTypeId.
            Return OperatorUseTypes.ItemByKey(Function(item As Objects.VersionData.OperatorUseType) item.OperatorUseTypeId = operatorUseTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of OrdinaryPayrollTypes
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OrdinaryPayrollType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OrdinaryPayrollTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OrdinaryPayrollType)
        Get
            ' The field is returned as held. OrdinaryPayrollType reads through this getter.
            Return m_OrdinaryPayrollTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OrdinaryPayrollType with the specified Id.
    ''' </summary>
    ''' <param name="ordinaryPayrollTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="OrdinaryPayrollType"/> object whose code matches <paramref name="ordinaryPayrollTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="ordinaryPayrollTypeId"/> does not correspond to a OrdinaryPayrollType .</remarks>
    Public ReadOnly Property OrdinaryPayrollType(ByVal ordinaryPayrollTypeId As Integer) As Objects.VersionData.OrdinaryPayrollType
        Get
            ' The search runs with editMode at False and matches on OrdinaryPayrollTypeId.
            Return Me.OrdinaryPayrollTypes.ItemByKey(Function(item As Objects.VersionData.OrdinaryPayrollType) item.OrdinaryPayrollTypeId = ordinaryPayrollTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of OtherCoveragesType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OtherCoveragesType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OtherCoveragesTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OtherCoveragesType)
        Get
            ' The field is returned as held, and OtherCoveragesType searches through this getter.
            Return m_OtherCoveragesTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OtherCoveragesType with the specified Id.
    ''' </summary>
    ''' <param name="otherCoveragesId">Id of the type to get.</param>
    ''' <returns>The <see cref="OtherCoveragesType"/> object whose code matches <paramref name="otherCoveragesId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="otherCoveragesId"/> does not correspond to a OtherCoveragesType.</remarks>
    Public ReadOnly Property OtherCoveragesType(ByVal otherCoveragesId As Integer) As Objects.VersionData.OtherCoveragesType
        Get
            ' This matches on OtherCoveragesId, not on a member named after the type, so the id
            ' passed in must be an OtherCoveragesId value.
            Return OtherCoveragesTypes.ItemByKey(Function(item As Objects.VersionData.OtherCoveragesType) item.OtherCoveragesId = otherCoveragesId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of other than collision sub types
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OtherThanCollisionSubType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OtherThanCollisionSubTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OtherThanCollisionSubType)
        Get
            ' The field is returned as held. OtherThanCollisionSubType reads through this getter.
            Return m_OtherThanCollisionSubTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets a OtherThanCollisionSubType with the specified Id.
    ''' </summary>
    ''' <param name="otherThanCollisionSubTypeId">Id of the Other than collision sub type to get.</param>
    ''' <returns>The <see cref="OtherThanCollisionSubType"/> object whose code matches <paramref name="otherThanCollisionSubTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="otherThanCollisionSubTypeId"/> does not correspond to a other than collision sub type.</remarks>
    Public ReadOnly Property OtherThanCollisionSubType(ByVal otherThanCollisionSubTypeId As Integer) As Objects.VersionData.OtherThanCollisionSubType
        Get
            ' The search runs with editMode at False and matches on OtherThanCollisionSubTypeId.
            Return OtherThanCollisionSubTypes.ItemByKey(Function(item As Objects.VersionData.OtherThanCollisionSubType) item.OtherThanCollisionSubTypeId = otherThanCollisionSubTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of OtherInsuranceCarrierTypes
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OtherInsuranceCarrierType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OtherInsuranceCarrierTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OtherInsuranceCarrierType)
        Get
            ' The field is returned as held, and OtherInsuranceCarrierType searches through this
            ' getter.
            Return m_OtherInsuranceCarrierTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OtherInsuranceCarrierType with the specified Id.
    ''' </summary>
    ''' <param name="otherInsuranceCarrierTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="OtherInsuranceCarrierType"/> object whose code matches <paramref name="otherInsuranceCarrierTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="otherInsuranceCarrierTypeId"/> does not correspond to a OtherInsuranceCarrierType.</remarks>
    Public ReadOnly Property OtherInsuranceCarrierType(ByVal otherInsuranceCarrierTypeId As Integer) As Objects.VersionData.OtherInsuranceCarrierType
        Get
            ' The search runs with editMode at False and matches on OtherInsuranceCarrierTypeId.
            Return OtherInsuranceCarrierTypes.ItemByKey(Function(item As Objects.VersionData.OtherInsuranceCarrierType) item.OtherInsuranceCarrierTypeId = otherInsuranceCarrierTypeId)
        End Get
    End Property

    ''' <summary>
    ''' returns all the applicable other than collision types.
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A collection of <see cref="OtherThanCollisionType"/>.</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OtherThanCollisionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OtherThanCollisionType)
        Get
            ' The field is returned as held. Both the coverage filter and the single lookup below
            ' read through this getter.
            Return m_OtherThanCollisionTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the applicable other than collision types for a given coverage code.
    ''' </summary>
    ''' <param name="coverageCodeId">The code of the coverage.</param>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A collection of <see cref="OtherThanCollisionType"/> related to the given coverage.</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OtherThanCollisionTypes(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OtherThanCollisionType)
        Get
            ' Passing editMode on calls the overload that takes only a Boolean, because Option
            ' Strict On will not turn a Boolean into the Integer coverageCodeId. Only entries
            ' whose CoverageCodeId equals coverageCodeId are kept. For example, 12 keeps just the
            ' entries with CoverageCodeId 12.
            Return Me.OtherThanCollisionTypes(editMode).Filter(Function(pilotHistory) pilotHistory.CoverageCodeId = coverageCodeId)
        End Get
    End Property

    ''' <summary>
    ''' Gets a other than collision type with the specified Id.
    ''' </summary>
    ''' <param name="otherThanCollisionTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="OtherThanCollisionType"/> object whose code matches <paramref name="otherThanCollisionTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="otherThanCollisionTypeId"/> does not correspond to a other than collision type.</remarks>
    Public ReadOnly Property OtherThanCollisionType(ByVal otherThanCollisionTypeId As Integer) As Objects.VersionData.OtherThanCollisionType
        Get
            ' With no arguments this binds to the overload whose only parameter is optional. The
            ' coverage overload needs coverageCodeId and is not chosen, so the search covers the
            ' whole table with editMode at False, not one coverage's subset.
            Return OtherThanCollisionTypes.ItemByKey(Function(item As Objects.VersionData.OtherThanCollisionType) item.OtherThanCollisionTypeId = otherThanCollisionTypeId)
        End Get
    End Property


    ''' <summary>
    ''' A collection of OverrideDepositPremiumReasonType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OverrideDepositPremiumReasonType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OverrideDepositPremiumReasonTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OverrideDepositPremiumReasonType)
        Get
            ' The field is returned as held, and OverrideDepositPremiumReasonType searches through
            ' this getter.
            Return m_OverrideDepositPremiumReasonTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OverrideDepositPremiumReasonType with the specified Id.
    ''' </summary>
    ''' <param name="overrideDepositPremiumReasonTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="OverrideDepositPremiumReasonType"/> object whose code matches <paramref name="overrideDepositPremiumReasonTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="overrideDepositPremiumReasonTypeId"/> does not correspond to a OverrideDepositPremiumReasonType .</remarks>
    Public ReadOnly Property OverrideDepositPremiumReasonType(ByVal overrideDepositPremiumReasonTypeId As Integer) As Objects.VersionData.OverrideDepositPremiumReasonType
        Get
            ' The search runs with editMode at False and matches on
            ' OverrideDepositPremiumReasonTypeId.
            Return OverrideDepositPremiumReasonTypes.ItemByKey(Function(item As Objects.VersionData.OverrideDepositPremiumReasonType) item.OverrideDepositPremiumReasonTypeId = overrideDepositPremiumReasonTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of OwnerInformations
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OwnerInformation)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OwnerInformationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OwnerInformation)
        Get
            ' The field is returned as held. OwnerInformation reads through this getter.
            Return m_OwnerInformationTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OwnerInformations with the specified Id.
    ''' </summary>
    ''' <param name="ownerInformationId">Id of the OwnerInformation to get.</param>
    ''' <returns>The <see cref="OwnerInformation"/> object whose code matches <paramref name="ownerInformationId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="ownerInformationId"/> does not correspond to a OwnerInformation .</remarks>
    Public ReadOnly Property OwnerInformation(ByVal ownerInformationId As Integer) As Objects.VersionData.OwnerInformation
        Get
            ' This matches on OwnerInformationId, even though the collection getter is named
            ' OwnerInformationTypes. Both hold OwnerInformation items.
            Return OwnerInformationTypes.ItemByKey(Function(item As Objects.VersionData.OwnerInformation) item.OwnerInformationId = ownerInformationId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of OwnerType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of OwnerType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OwnerTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.OwnerType)
        Get
            ' The field is returned as held, and OwnerType searches through this getter.
            Return m_OwnerTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the OwnerType with the specified Id.
    ''' </summary>
    ''' <param name="ownerTypeId">Id of the Owner Type to get.</param>
    ''' <returns>The <see cref="OwnerType"/> object whose code matches <paramref name="ownerTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="ownerTypeId"/> does not correspond to a Owner Type .</remarks>
    Public ReadOnly Property OwnerType(ByVal ownerTypeId As Integer) As Objects.VersionData.OwnerType
        Get
            ' The search runs with editMode at False and matches on OwnerTypeId.
            Return OwnerTypes.ItemByKey(Function(item As Objects.VersionData.OwnerType) item.OwnerTypeId = ownerTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PackageModificationAssignmentType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PackageModificationAssignmentType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PackageModificationAssignmentTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PackageModificationAssignmentType)
        Get
            ' The field is returned as held. PackageModificationAssignmentType reads through this
            ' getter.
            Return m_PackageModificationAssignmentTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the PackageModificationAssignmentType with the specified Id.
    ''' </summary>
    ''' <param name="PackageModificationAssignmentTypeId">Id of the PackageModificationAssignmentType to get.</param>
    ''' <returns>The <see cref="PackageModificationAssignmentType"/> object whose code matches <paramref name="PackageModificationAssignmentTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="PackageModificationAssignmentTypeId"/> does not correspond to a PackageModificationAssignmentType .</remarks>
    Public ReadOnly Property PackageModificationAssignmentType(ByVal PackageModificationAssignmentTypeId As Integer) As Objects.VersionData.PackageModificationAssignmentType
        Get
            ' The unqualified name on the right is the parameter; the member of the same spelling
            ' on the left is told apart only by the item. qualifier. Dropping that qualifier would
            ' compare the parameter with itself and match every item.
            Return PackageModificationAssignmentTypes.ItemByKey(Function(item As Objects.VersionData.PackageModificationAssignmentType) item.PackageModificationAssignmentTypeId = PackageModificationAssignmentTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PackageType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PackageType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PackageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PackageType)
        Get
            ' The field is returned as held, and PackageType searches through this getter.
            Return m_PackageTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the PackageType with the specified Id.
    ''' </summary>
    ''' <param name="packageTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="PackageType"/> object whose code matches <paramref name="packageTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="packageTypeId"/> does not correspond to a PackageType .</remarks>
    Public ReadOnly Property PackageType(ByVal packageTypeId As Integer) As Objects.VersionData.PackageType
        Get
            ' The search runs with editMode at False and matches on PackageTypeId.
            Return PackageTypes.ItemByKey(Function(item As Objects.VersionData.PackageType) item.PackageTypeId = packageTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of all the passenger liability types (<see cref="PassengerLiabilityType"/>).
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PassengerLiabilityType)"/>.</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PassengerLiabilityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PassengerLiabilityType)
        Get
            ' The field is returned as held. PassengerLiabilityType below reads the same field
            ' directly rather than through this getter.
            Return m_PassengerLiabilityTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the passengerLiabilityType with the specified Id.
    ''' </summary>
    ''' <param name="passengerLiabilityTypeId">Id of the passenger liability type to get.</param>
    ''' <returns>The <see cref="PassengerLiabilityType"/> object whose code matches <paramref name="passengerLiabilityTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="passengerLiabilityTypeId"/> does not correspond to a passenger liability type.</remarks>
    Public ReadOnly Property PassengerLiabilityType(ByVal passengerLiabilityTypeId As Byte) As Objects.VersionData.PassengerLiabilityType
        Get
            ' The id is a Byte, unlike the Integer ids of the other lookups, so only 0 to 255 can
            ' be asked for. Under Option Strict On a caller holding an Integer must convert
            ' explicitly, and CByte throws OverflowException outside that range. This reads
            ' m_PassengerLiabilityTypes directly, which is exactly what the
            ' PassengerLiabilityTypes getter returns, so the result is the same either way.
            Return m_PassengerLiabilityTypes.ItemByKey(Function(passengerLiability) passengerLiability.PassengerLiabilityTypeId = passengerLiabilityTypeId)
        End Get
    End Property


    ''' <summary>
    ''' A collection of PerformanceType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PerformanceType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PerformanceTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PerformanceType)
        Get
            ' The field is returned as held, and PerformanceType searches through this getter.
            Return m_PerformanceTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the PerformanceType with the specified Id.
    ''' </summary>
    ''' <param name="performanceTypeId">Id of the Performance Type to get.</param>
    ''' <returns>The <see cref="PerformanceType"/> object whose code matches <paramref name="performanceTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="performanceTypeId"/> does not correspond to a Performance Type .</remarks>
    Public ReadOnly Property PerformanceType(ByVal performanceTypeId As Integer) As Objects.VersionData.PerformanceType
        Get
            ' The search runs with editMode at False and matches on PerformanceTypeId.
            Return PerformanceTypes.ItemByKey(Function(item As Objects.VersionData.PerformanceType) item.PerformanceTypeId = performanceTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PersonalFloaterType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PersonalFloaterType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PersonalFloaterTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PersonalFloaterType)
        Get
            ' The field is returned as held. PersonalFloaterType reads through this getter.
            Return m_PersonalFloaterTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the PersonalFloaterType with the specified Id.
    ''' </summary>
    ''' <param name="personalFloaterId">Id of the personalFloater to get.</param>
    ''' <returns>The <see cref="PersonalFloaterType"/> object whose code matches <paramref name="personalFloaterId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="personalFloaterId"/> does not correspond to a personalFloaterType.</remarks>
    Public ReadOnly Property PersonalFloaterType(ByVal personalFloaterId As Integer) As Objects.VersionData.PersonalFloaterType
        Get
            ' This matches on PersonalFloaterId, not on a member named after PersonalFloaterType.
            Return PersonalFloaterTypes.ItemByKey(Function(item As Objects.VersionData.PersonalFloaterType) item.PersonalFloaterId = personalFloaterId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PersonalLiabilityType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PersonalLiabilityType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PersonalLiabilityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PersonalLiabilityType)
        Get
            ' The field is returned as held, and PersonalLiabilityType searches through this
            ' getter.
            Return m_PersonalLiabilityTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the PersonalLiability with the specified Id.
    ''' </summary>
    ''' <param name="personalliabilityTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="PersonalLiabilityType"/> object whose code matches <paramref name="personalliabilityTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="personalliabilityTypeId"/> does not correspond to a PersonalLiabilityType .</remarks>
    Public ReadOnly Property PersonalLiabilityType(ByVal personalliabilityTypeId As Integer) As Objects.VersionData.PersonalLiabilityType
        Get
            ' The search runs with editMode at False and matches on PersonalLiabilityTypeId.
            Return PersonalLiabilityTypes.ItemByKey(Function(item As Objects.VersionData.PersonalLiabilityType) item.PersonalLiabilityTypeId = personalliabilityTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PersonalPropertyRateGradeType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PersonalPropertyRateGradeType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PersonalPropertyRateGradeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PersonalPropertyRateGradeType)
        Get
            ' The field is returned as held. PersonalPropertyRateGradeType reads through this
            ' getter.
            Return m_PersonalPropertyRateGradeTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the PersonalPropertyRateGradeType with the specified Id.
    ''' </summary>
    ''' <param name="PersonalPropertyRateGradeTypeId">Id of the PersonalPropertyRateGradeType to get.</param>
    ''' <returns>The <see cref="PersonalPropertyRateGradeType"/> object whose code matches <paramref name="PersonalPropertyRateGradeTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="PersonalPropertyRateGradeTypeId"/> does not correspond to a PersonalPropertyRateGradeType .</remarks>
    Public ReadOnly Property PersonalPropertyRateGradeType(ByVal PersonalPropertyRateGradeTypeId As Integer) As Objects.VersionData.PersonalPropertyRateGradeType
        Get
            ' The parameter shares its spelling with the item member it is compared to. Only the
            ' item. qualifier keeps this from being a comparison of the parameter with itself.
            Return PersonalPropertyRateGradeTypes.ItemByKey(Function(item As Objects.VersionData.PersonalPropertyRateGradeType) item.PersonalPropertyRateGradeTypeId = PersonalPropertyRateGradeTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PersonalPropertyRateGroupType
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PersonalPropertyRateGroupType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PersonalPropertyRateGroupTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PersonalPropertyRateGroupType)
        Get
            ' The field is returned as held, and PersonalPropertyRateGroupType searches through
            ' this getter.
            Return m_PersonalPropertyRateGroupTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the PersonalPropertyRateGroupType with the specified Id.
    ''' </summary>
    ''' <param name="personalPropertyRateGroupTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="PersonalPropertyRateGroupType"/> object whose code matches <paramref name="personalPropertyRateGroupTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="personalPropertyRateGroupTypeId"/> does not correspond to a PersonalPropertyRateGroupType .</remarks>
    Public ReadOnly Property PersonalPropertyRateGroupType(ByVal personalPropertyRateGroupTypeId As Integer) As Objects.VersionData.PersonalPropertyRateGroupType
        Get
            ' The search runs with editMode at False and matches on
            ' PersonalPropertyRateGroupTypeId.
            Return PersonalPropertyRateGroupTypes.ItemByKey(Function(item As Objects.VersionData.PersonalPropertyRateGroupType) item.PersonalPropertyRateGroupTypeId = personalPropertyRateGroupTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of personal property type
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PersonalPropertyType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PersonalPropertyTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PersonalPropertyType)
        Get
            ' The field is returned as held. PersonalPropertyType reads through this getter.
            Return m_PersonalPropertyTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the personal property type with the specified Id.
    ''' </summary>
    ''' <param name="personalPropertyTypeId">Id of the personal property type to get.</param>
    ''' <returns>The <see cref="PersonalPropertyType"/> object whose code matches <paramref name="personalPropertyTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="personalPropertyTypeId"/> does not correspond to a personal property type .</remarks>
    Public ReadOnly Property PersonalPropertyType(ByVal personalPropertyTypeId As Integer) As Objects.VersionData.PersonalPropertyType
        Get
            ' The search runs with editMode at False and matches on PersonalPropertyTypeId.
            Return PersonalPropertyTypes.ItemByKey(Function(item As Objects.VersionData.PersonalPropertyType) item.PersonalPropertyTypeId = personalPropertyTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of persons in household
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PersonsInHousehold)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PersonsInHouseholds(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PersonsInHousehold)
        Get
            ' The field is returned as held, and PersonsInHousehold searches through this getter.
            Return m_PersonsInHouseholds
        End Get
    End Property

    ''' <summary>
    ''' Gets the person in household with the specified Id.
    ''' </summary>
    ''' <param name="personsInHouseholdId">Id of the person in household to get.</param>
    ''' <returns>The <see cref="PersonsInHousehold"/> object whose code matches <paramref name="personsInHouseholdId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="personsInHouseholdId"/> does not correspond to a person in household .</remarks>
    Public ReadOnly Property PersonsInHousehold(ByVal personsInHouseholdId As Integer) As Objects.VersionData.PersonsInHousehold
        Get
            ' The search runs with editMode at False and matches on PersonsInHouseholdId.
            Return PersonsInHouseholds.ItemByKey(Function(item As Objects.VersionData.PersonsInHousehold) item.PersonsInHouseholdId = personsInHouseholdId)
        End Get
    End Property


    ''' <summary>
    ''' A collection of PilotCertificationTypes.
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PilotCertificationType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PilotCertificationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PilotCertificationType)
        Get
            ' The field is returned as held. Both the id filter and the single lookup below read
            ' through this getter.
            Return m_PilotCertificationTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets all pilot certification type(s) for the given id.
    ''' </summary>
    ''' <param name="pilotCertificationTypeId">Id of the pilot certification type(s) to get.</param>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <remarks></remarks>
    Public ReadOnly Property PilotCertificationTypes(ByVal pilotCertificationTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PilotCertificationType)
        Get
            ' This filters on the same id that PilotCertificationType looks up, so it returns
            ' every entry carrying that id rather than a single item. A call with one Integer
            ' argument lands here and not on the editMode overload, because Option Strict On will
            ' not narrow an Integer to a Boolean.
            Return Me.PilotCertificationTypes(editMode).Filter(Function(certification) certification.PilotCertificationTypeId = pilotCertificationTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Gets the PilotCertificationType with the specified Id.
    ''' </summary>
    ''' <param name="pilotCertificationTypeId">Id of the PilotCertificationType to get.</param>
    ''' <returns>The <see cref="PilotCertificationType"/> object whose code matches <paramref name="pilotCertificationTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="pilotCertificationTypeId"/> does not correspond to a PilotCertificationType.</remarks>
    Public ReadOnly Property PilotCertificationType(ByVal pilotCertificationTypeId As Integer) As Objects.VersionData.PilotCertificationType
        Get
            ' Without arguments this binds to the editMode-only overload, so the search runs over
            ' the full table with editMode at False. The id filter overload above is not involved.
            Return Me.PilotCertificationTypes.ItemByKey(Function(certification) certification.PilotCertificationTypeId = pilotCertificationTypeId)
        End Get
    End Property


    ''' <summary>
    ''' A collection of PilotHistoryTypes.
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PilotHistoryType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PilotHistoryTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PilotHistoryType)
        Get
            ' The field is returned as held. Both the id filter and the single lookup below read
            ' through this getter.
            Return m_PilotHistoryTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets all pilot history type(s) for the given id.
    ''' </summary>
    ''' <param name="pilotHistoryTypeId">Id of the pilot history type(s) to get.</param>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <remarks></remarks>
    Public ReadOnly Property PilotHistoryTypes(ByVal pilotHistoryTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PilotHistoryType)
        Get
            ' As with PilotCertificationTypes, this returns every entry whose PilotHistoryTypeId
            ' matches, with editMode passed on unchanged. A single Integer argument selects this
            ' overload, not the editMode one.
            Return Me.PilotHistoryTypes(editMode).Filter(Function(pilotHistory) pilotHistory.PilotHistoryTypeId = pilotHistoryTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Gets the PilotHistoryType with the specified Id.
    ''' </summary>
    ''' <param name="pilotHistoryTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="PilotHistoryType"/> object whose code matches <paramref name="pilotHistoryTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="pilotHistoryTypeId"/> does not correspond to a PilotHistoryType.</remarks>
    Public ReadOnly Property PilotHistoryType(ByVal pilotHistoryTypeId As Integer) As Objects.VersionData.PilotHistoryType
        Get
            ' With no arguments this binds to the editMode-only overload, not to the id filter
            ' above, so it searches the full table with editMode at False.
            Return Me.PilotHistoryTypes.ItemByKey(Function(pilotHistory) pilotHistory.PilotHistoryTypeId = pilotHistoryTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PIPMedicalExpenseDeductible
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PIPMedicalExpenseDeductible)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PIPMedicalExpenseDeductibles(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PIPMedicalExpenseDeductible)
        Get
            ' The field is returned as held, and PIPMedicalExpenseDeductible searches through this
            ' getter.
            Return m_PIPMedicalExpenseDeductibles
        End Get
    End Property

    ''' <summary>
    ''' Gets the PIPMedicalExpenseDeductible with the specified Id.
    ''' </summary>
    ''' <param name="PIPMedicalExpenseDeductibleId">Id of the PIPMedicalExpenseDeductible to get.</param>
    ''' <returns>The <see cref="PIPMedicalExpenseDeductible"/> object whose code matches <paramref name="PIPMedicalExpenseDeductibleId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="PIPMedicalExpenseDeductibleId"/> does not correspond to a PIPMedicalExpenseDeductible .</remarks>
    Public ReadOnly Property PIPMedicalExpenseDeductible(ByVal PIPMedicalExpenseDeductibleId As Integer) As Objects.VersionData.PIPMedicalExpenseDeductible
        Get
            ' The parameter and the compared member have the same spelling. Keep the item.
            ' qualifier on the left, or the test becomes true for every item.
            Return PIPMedicalExpenseDeductibles.ItemByKey(Function(item As Objects.VersionData.PIPMedicalExpenseDeductible) item.PIPMedicalExpenseDeductibleId = PIPMedicalExpenseDeductibleId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PIPMedicalExpenseDeductibleOption
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PIPMedicalExpenseDeductibleOption)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PIPMedicalExpenseDeductibleOptions(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PIPMedicalExpenseDeductibleOption)
        Get
            ' The field is returned as held. PIPMedicalExpenseDeductibleOption reads through this
            ' getter.
            Return m_PIPMedicalExpenseDeductibleOptions
        End Get
    End Property

    ''' <summary>
    ''' Gets the PIPMedicalExpenseDeductibleOption with the specified Id.
    ''' </summary>
    ''' <param name="PIPMedicalExpenseDeductibleOptionId">Id of the PIPMedicalExpenseDeductibleOption to get.</param>
    ''' <returns>The <see cref="PIPMedicalExpenseDeductibleOption"/> object whose code matches <paramref name="PIPMedicalExpenseDeductibleOptionId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="PIPMedicalExpenseDeductibleOptionId"/> does not correspond to a PIPMedicalExpenseDeductibleOption .</remarks>
    Public ReadOnly Property PIPMedicalExpenseDeductibleOption(ByVal PIPMedicalExpenseDeductibleOptionId As Integer) As Objects.VersionData.PIPMedicalExpenseDeductibleOption
        Get
            ' The parameter carries the same spelling as the item member. The item. qualifier is
            ' what separates the two sides of the comparison.
            Return PIPMedicalExpenseDeductibleOptions.ItemByKey(Function(item As Objects.VersionData.PIPMedicalExpenseDeductibleOption) item.PIPMedicalExpenseDeductibleOptionId = PIPMedicalExpenseDeductibleOptionId)
        End Get
    End Property


    ''' <summary>
    ''' A collection of PIPTypes
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PIPType)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PIPTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PIPType)
        Get
            ' The field is returned as held, and PIPType searches through this getter.
            Return m_PIPTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the PIPType with the specified Id.
    ''' </summary>
    ''' <param name="PIPTypeId">Id of the type to get.</param>
    ''' <returns>The <see cref="PIPType"/> object whose code matches <paramref name="PIPTypeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="PIPTypeId"/> does not correspond to a PIPType .</remarks>
    Public ReadOnly Property PIPType(ByVal PIPTypeId As Integer) As Objects.VersionData.PIPType
        Get
            ' The parameter and the member are both named PIPTypeId. Without the item. qualifier
            ' both sides would be the parameter and every item would match.
            Return PIPTypes.ItemByKey(Function(item As Objects.VersionData.PIPType) item.PIPTypeId = PIPTypeId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PIPWorkLossPerson
    ''' </summary>
    ''' <returns>A <see cref="InsCollection(Of PIPWorkLossPerson)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PIPWorkLossPersons() As InsCollection(Of Objects.VersionData.PIPWorkLossPerson)
        Get
            ' This getter takes no editMode, unlike the other tables, so a call written for the
            ' others with an editMode argument will not compile against it. It returns
            ' m_PIPWorkLossPersons as held.
            Return m_PIPWorkLossPersons
        End Get
    End Property

    ''' <summary>
    ''' This looks up one PIPWorkLossPerson by PIPWorkLossPersonId in the collection that
    ''' PIPWorkLossPersons returns.
    ''' </summary>
    Public ReadOnly Property PIPWorkLossPerson(ByVal PIPWorkLossPersonId As Integer) As Objects.VersionData.PIPWorkLossPerson
        Get
            ' The search covers whatever m_PIPWorkLossPersons holds; there is no editMode here to
            ' default.
            Return PIPWorkLossPersons.ItemByKey(Function(item As Objects.VersionData.PIPWorkLossPerson) item.PIPWorkLossPersonId = PIPWorkLossPersonId)
        End Get
    End Property

    ''' <summary>
    ''' A collection of PolicyAgencyFlagsCode
    ''' </summary>
    ''' <param name="editMode">If the data should be requested in edit mode, it means that deleted items are included.</param>
    ''' <returns>A <see cref="InsCollection(Of PolicyAgencyFlag)"/></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PolicyAgencyFlagsCodes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.PolicyAgencyFlag)
        Get
            ' The field is returned as held. PolicyAgencyFlagsCode reads through this getter.
            Return m_PolicyAgencyFlagsCodes
        End Get
    End Property

    ''' <summary>
    ''' Gets the PolicyAgencyFlagsCode with the specified Id.
    ''' </summary>
    ''' <param name="policyAgencyFlagsCodeId">Id of the PolicyAgencyFlagsCode to get.</param>
    ''' <returns>The <see cref="PolicyAgencyFlag"/> object whose code matches <paramref name="policyAgencyFlagsCodeId"/>.</returns>
    ''' <remarks>null (nothing in VB) if <paramref name="policyAgencyFlagsCodeId"/> does not correspond to a PolicyAgencyFlagsCode .</remarks>
    Public ReadOnly Property PolicyAgencyFlagsCode(ByVal policyAgencyFlagsCodeId As Integer) As Objects.VersionData.PolicyAgencyFlag
        Get
            ' The id passed in is compared against the entry's PolicyAgencyFlagsCodeId.
            Return PolicyAgencyFlagsCodes.ItemByKey(Function(item As Objects.VersionData.PolicyAgencyFlag) item.PolicyAgencyFlagsCodeId = policyAgencyFlagsCodeId)
        End Get
    End Property


#End Region

End Class
End Namespace
