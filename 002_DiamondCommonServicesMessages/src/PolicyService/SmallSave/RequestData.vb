' Carries the arguments of a small save call of the policy service. These are the objects to save,
' held as an interface-typed collection, plus the assembly-qualified type name, save processing
' data, parent values, and flags for reloading and shallow saving. The DataContractSerializer can
' move InsObjects only if its runtime collection type is one of the InsCollection(Of T) types
' listed on the class. Serialization callbacks keep a blank type name off the wire and give sender
' and receiver String.Empty afterwards. Reload is the one field sent even at its default, because
' its initial value is True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Persistence
Imports Diamond.Common.Objects.Enums
Imports PolicyObjects = Diamond.Common.Objects.Policy

Namespace PolicyService.SmallSave

    ''' <summary>
    ''' This list must hold the concrete collection type of any InsObjects value sent, or the
    ''' message cannot be written. It matches the load request's list, which the load response also
    ''' uses. A type added to only one of the two lists can then be loaded but not saved, or saved
    ''' but not loaded.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(SaveProcessingData))>
    <KnownType(GetType(InsCollection(Of InsObject)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.InsAcreage)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.AdditionalDwelling)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Aircraft)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Airport)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Applicant)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.AutoSymbolDescription)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.BarnBuilding)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.BlanketRating)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.BuildingAdditions)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.BusinessOwnersInformationOtherThanContractors)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.ClassCode)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.CommissionContribution)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Driver)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.FarmLiability)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.FarmStructure)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.FarmStructuresOtherStructure)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.FarmersPersonalLiability)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.HomeBasedBusiness)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.HouseholdMember)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.IncreasedPersonalProperty)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.InlandMarine)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.LiabilityDetail)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Location)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.LocationWindstormCoverage)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.MiscellaneousLiability)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Motorcycle)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.[Operator])))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.OptionalCoverage)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.OptionalLiability)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.OptionalProperty)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.OtherInsuredLocation)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.OtherStructures)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.PersonalLiability)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Pilot)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.PolicyInfo)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.PolicyLevel)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.PolicyModification)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.ProfessionalLiability)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.RecreationalVehicle)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.ResidentialBusiness)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.RvWatercraft)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.RvWatercraftMotor)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.RvWatercraftTrailer)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.RvWatercraftEquipment)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.ScheduledRating)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.ScheduledPersonalPropertyCoverage)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.SecondaryLiability)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.SectionCoverage)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.SpecificStructures)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.UnscheduledPersonalPropertyCoverage)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Vehicle)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.VehicleDriverExclusion)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.VehicleNonOwned)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.VehicleRatingData)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.VehicleSymbol)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Watercraft)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.ThirdPartyDesignee)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.StudentAwayAtSchool)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Trust)))>
    <KnownType(GetType(InsCollection(Of PolicyObjects.Condition)))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted from the message when Nothing. The OnSerializing callback turns blank names into
        ''' Nothing so they are omitted too.
        ''' </summary>
        <DataMember(Name:="TypeAssemblyQualifiedName", EmitDefaultValue:=False)>
        Private m_TypeAssemblyQualifiedName As String

        ''' <summary>
        ''' On a new instance this reads Nothing until a serialization callback has run. After that
        ''' it reads String.Empty when no name was set.
        ''' </summary>
        Public Property TypeAssemblyQualifiedName As String
            Get
                Return m_TypeAssemblyQualifiedName
            End Get
            Set(value As String)
                m_TypeAssemblyQualifiedName = value
            End Set
        End Property

        ''' <summary>
        ''' Declared as the interface, so the concrete collection assigned here decides which
        ''' KnownType entry the serializer needs. A Nothing value is simply left out of the message.
        ''' </summary>
        <DataMember(Name:="InsObjects", EmitDefaultValue:=False)>
        Private m_InsObjects As IInsCollection
        Public Property InsObjects As IInsCollection
            Get
                Return m_InsObjects
            End Get
            Set(value As IInsCollection)
                m_InsObjects = value
            End Set
        End Property

        <DataMember(Name:="ProcessingData", EmitDefaultValue:=False)>
        Private m_ProcessingData As SaveProcessingData
        Public Property ProcessingData As SaveProcessingData
            Get
                Return m_ProcessingData
            End Get
            Set(value As SaveProcessingData)
                m_ProcessingData = value
            End Set
        End Property

        <DataMember(Name:="ParentDataValues", EmitDefaultValue:=False)>
        Private m_ParentDataValues() As Integer
        ''' <summary>
        ''' A Nothing array is omitted, while an empty array is written and arrives empty rather
        ''' than Nothing.
        ''' </summary>
        Public Property ParentDataValues As Integer()
            Get
                Return m_ParentDataValues
            End Get
            Set(value As Integer())
                m_ParentDataValues = value
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue:=True writes the element for both True and False. The True initializer
        ''' runs only for objects built with New, and DataContractSerializer does not run it when
        ''' deserializing. A message lacking this element would therefore give False on the
        ''' receiver.
        ''' </summary>
        <DataMember(Name:="Reload", EmitDefaultValue:=True)>
        Private m_Reload As Boolean = True

        Public Property Reload As Boolean
            Get
                Return m_Reload
            End Get
            Set(value As Boolean)
                m_Reload = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default and is omitted, so the receiver reads False either way.
        ''' </summary>
        <DataMember(Name:="ShallowSave", EmitDefaultValue:=False)>
        Private m_ShallowSave As Boolean

        Public Property ShallowSave As Boolean
            Get
                Return m_ShallowSave
            End Get
            Set(value As Boolean)
                m_ShallowSave = value
            End Set
        End Property

        ''' <summary>
        ''' A name that is Nothing, empty or whitespace, such as "  ", becomes Nothing just before
        ''' writing so the element is dropped.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_TypeAssemblyQualifiedName) Then m_TypeAssemblyQualifiedName = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing. The sender's property then reads String.Empty, not
        ''' Nothing and not its original whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_TypeAssemblyQualifiedName Is Nothing Then m_TypeAssemblyQualifiedName = String.Empty
        End Sub

        ''' <summary>
        ''' A message without the element leaves the field Nothing. This turns it into String.Empty
        ''' so the receiver sees the same value as the sender.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_TypeAssemblyQualifiedName Is Nothing Then m_TypeAssemblyQualifiedName = String.Empty
        End Sub

    End Class
End Namespace
