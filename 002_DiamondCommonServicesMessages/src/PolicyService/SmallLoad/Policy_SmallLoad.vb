' Defines the wire messages for a small load call of the policy service. The request body names a
' type to load and carries processing data, parent values and a shallow flag. The response body
' carries the loaded objects as an interface-typed collection. The request's KnownType list is the
' one place that names the concrete collection types; the response reads that list by reflection
' when it is serialized, so both stay in step. Request and Response wrap these bodies in named
' message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Persistence
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Processing
Imports Diamond.Common.Objects.Enums
Imports PolicyObjects = Diamond.Common.Objects.Policy

Namespace PolicyService.SmallLoad

    ''' <summary>
    ''' This attribute list tells the serializer which concrete types may appear in this body.
    ''' ResponseData.RequestKnownTypes also reads it, so adding an InsCollection(Of T) entry here is
    ''' what lets a load response carry that collection type. A collection type not listed here
    ''' cannot be serialized in the response.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(InsCollection(Of InsObject)))>
    <KnownType(GetType(LoadProcessingData))>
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
        ''' EmitDefaultValue:=False drops the element when the field is Nothing, and the
        ''' OnSerializing callback relies on that to keep blank names off the wire.
        ''' </summary>
        <DataMember(Name:="TypeAssemblyQualifiedName", EmitDefaultValue:=False)>
        Private m_TypeAssemblyQualifiedName As String

        ''' <summary>
        ''' On a new instance this returns Nothing until the object has been serialized or
        ''' deserialized. After either callback runs, a missing or blank name reads back as
        ''' String.Empty.
        ''' </summary>
        Public Property TypeAssemblyQualifiedName As String
            Get
                Return m_TypeAssemblyQualifiedName
            End Get
            Set(value As String)
                m_TypeAssemblyQualifiedName = value
            End Set
        End Property

        <DataMember(Name:="ProcessingData", EmitDefaultValue:=False)>
        Private m_ProcessingData As LoadProcessingData
        Public Property ProcessingData As LoadProcessingData
            Get
                Return m_ProcessingData
            End Get
            Set(value As LoadProcessingData)
                m_ProcessingData = value
            End Set
        End Property

        ''' <summary>
        ''' Only a Nothing array is left out of the message. An empty array is still written and
        ''' arrives as an empty array, not Nothing.
        ''' </summary>
        <DataMember(Name:="ParentDataValues", EmitDefaultValue:=False)>
        Private m_ParentDataValues() As Integer
        Public Property ParentDataValues As Integer()
            Get
                Return m_ParentDataValues
            End Get
            Set(value As Integer())
                m_ParentDataValues = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default and is omitted. The receiver's field then stays False, so an
        ''' omitted flag and an explicit False read the same.
        ''' </summary>
        <DataMember(Name:="ShallowLoad", EmitDefaultValue:=False)>
        Private m_ShallowLoad As Boolean

        ''' <summary>
        ''' Load only the parent level(s) attribute(s)'s data
        ''' </summary>
        Public Property ShallowLoad As Boolean
            Get
                Return m_ShallowLoad
            End Get
            Set(value As Boolean)
                m_ShallowLoad = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing. A name that is Nothing, empty or whitespace only, such as "
        ''' ", is set to Nothing so the element is omitted rather than sent blank.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_TypeAssemblyQualifiedName) Then m_TypeAssemblyQualifiedName = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back, so the sender's object does not keep the
        ''' Nothing set above. A name of "   " therefore ends up as String.Empty locally, not its
        ''' original value.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_TypeAssemblyQualifiedName Is Nothing Then m_TypeAssemblyQualifiedName = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A message without the element leaves the field Nothing. This gives the receiver
            ' String.Empty, matching what the sender sees after OnSerializedMethod.
            If m_TypeAssemblyQualifiedName Is Nothing Then m_TypeAssemblyQualifiedName = String.Empty
        End Sub
    End Class

    ''' <summary>
    ''' The KnownType attribute names a shared method instead of a type. The serializer calls
    ''' RequestKnownTypes to get the list, so this class needs no second copy of RequestData's
    ''' types.
    ''' </summary>
    <DataContract()>
    <KnownType("RequestKnownTypes")>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A load answers with the collections that its request may name, so the response knows the
        ''' request's known types, and InsObject.
        ''' </summary>
        Private Shared Function RequestKnownTypes() As IEnumerable(Of Type)
            ' GetCustomAttributes with inherit False reads only the attributes declared on
            ' RequestData itself, not those on RequestDataBase. Every one of them is built from a
            ' Type, so each known.Type has a value, and LoadProcessingData comes along with the
            ' collections. InsObject is appended because it is not among them.
            Return GetType(RequestData).GetCustomAttributes(GetType(KnownTypeAttribute), False).Cast(Of KnownTypeAttribute)().Select(Function(known) known.Type).Concat({GetType(InsObject)})
        End Function

        ''' <summary>
        ''' The declared type is an interface, so the serializer can write or read the runtime
        ''' collection only if its concrete type is in the list from RequestKnownTypes.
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
    End Class


    ''' <summary>
    ''' The wrapper name is the element that encloses the message body. RequestBase is closed over
    ''' the RequestData above, so the load arguments travel in that type.
    ''' </summary>
    <MessageContract(WrapperName:="SmallLoad.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SmallLoad.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Me.New runs the base constructor first. The given validation results are then merged
        ''' into this response's own DiamondValidation, not assigned in place of it.
        ''' </summary>
        Sub New(diamondValidation As DiamondValidation)
            Me.New()
            Me.DiamondValidation.Merge(diamondValidation)
        End Sub
    End Class

End Namespace
