Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects

Namespace PolicyService.SmallSave

    ''' <summary>
    ''' InsObjects is declared only as the IInsCollection interface, so DataContract serialization
    ''' can send and receive only the concrete collection types listed here. Returning an
    ''' InsCollection of a policy type not in this list fails when the message is serialized or
    ''' deserialized, and each new type needs its own KnownType entry.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.InsObject)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.InsAcreage)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.AdditionalDwelling)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Aircraft)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Airport)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Applicant)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.AutoSymbolDescription)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.BarnBuilding)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.BlanketRating)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.BuildingAdditions)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.BusinessOwnersInformationOtherThanContractors)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.ClassCode)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.CommissionContribution)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Driver)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.FarmLiability)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.FarmStructure)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.FarmStructuresOtherStructure)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.FarmersPersonalLiability)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.HomeBasedBusiness)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.HouseholdMember)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.IncreasedPersonalProperty)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.InlandMarine)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.LiabilityDetail)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Location)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.LocationWindstormCoverage)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.MiscellaneousLiability)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Motorcycle)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Operator)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.OptionalCoverage)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.OptionalLiability)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.OptionalProperty)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.OtherInsuredLocation)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.OtherStructures)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.PersonalLiability)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Pilot)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.PolicyInfo)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.PolicyLevel)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.PolicyModification)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.ProfessionalLiability)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.RecreationalVehicle)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.ResidentialBusiness)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.RvWatercraft)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.RvWatercraftMotor)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.RvWatercraftTrailer)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.RvWatercraftEquipment)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.ScheduledRating)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.ScheduledPersonalPropertyCoverage)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.SecondaryLiability)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.SectionCoverage)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.SpecificStructures)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.UnscheduledPersonalPropertyCoverage)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Vehicle)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.VehicleDriverExclusion)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.VehicleNonOwned)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.VehicleRatingData)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.VehicleSymbol)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Watercraft)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.ThirdPartyDesignee)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.StudentAwayAtSchool)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Trust)))> _
    <KnownType(GetType(Objects.InsCollection(Of Diamond.Common.Objects.Policy.Condition)))> _
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' Typed as the interface so one response can carry a collection of any of the known policy
        ''' object types above.
        ''' </summary>
        <DataMember(Name:="InsObjects", EmitDefaultValue:=False)> _
        Private m_InsObjects As Diamond.Common.Objects.Interfaces.IInsCollection


        ''' <summary>
        ''' Only the private field carries the DataMember attribute, so this property is not part of
        ''' the data contract itself; the wire element is named by the field's Name argument, which
        ''' lets the property be renamed without changing the message shape.
        ''' </summary>
        Public Property InsObjects As Diamond.Common.Objects.Interfaces.IInsCollection
            Get
                ' Returns whatever was last assigned, which can be Nothing; because the field has
                ' EmitDefaultValue set to False, a Nothing collection is left out of the
                ' serialized message and the receiver reads it back as Nothing.
                Return m_InsObjects
            End Get
            Set(ByVal value As Diamond.Common.Objects.Interfaces.IInsCollection)
                ' Any IInsCollection implementation is accepted here without a type check, so a
                ' collection whose runtime type is not in the KnownType list above is not caught
                ' by the setter and only shows up later, when the message is written or read.
                m_InsObjects = value
            End Set
        End Property

        ''' <summary>
        ''' False is not sent and is read back as False, so a missing value and a failed operation
        ''' look the same.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean


        ''' <summary>
        ''' Like InsObjects, this property is outside the contract; the wire name
        ''' OperationSuccessful comes from the DataMember on the backing field.
        ''' </summary>
        Public Property OperationSuccessful As Boolean
            Get
                ' A response where this was never set returns the Boolean default, False.
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                ' Only True produces an element in the serialized message: setting True sends
                ' OperationSuccessful, while setting False omits it and the receiver still reads
                ' False.
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' WrapperName fixes the element that wraps the message body, so renaming this class leaves the
    ''' contract unchanged, while editing the string changes what clients must send; the generic
    ''' argument RequestData sets the body payload type.
    ''' </summary>
    <MessageContract(WrapperName:="SmallSave.Request")> _
    Public Class Request : Inherits Messages.RequestBase(Of RequestData)

#Region "Constructors"

        ''' <summary>
        ''' Used on its own and as the first step of the overload below, so every Request gets the
        ''' same base setup whichever constructor is called.
        ''' </summary>
        Public Sub New()
            ' The overload relies on the base constructor leaving DiamondValidation non-Nothing;
            ' if it did not, the Merge call that follows would throw a NullReferenceException.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Runs the parameterless constructor first, then merges the given validation into this
        ''' message's own DiamondValidation instead of assigning the object.
        ''' </summary>
        Public Sub New(ByVal diamondValidation As DiamondValidation)
            ' Visual Basic only allows a constructor call as the first statement, so the base
            ' setup always finishes before the merge below touches DiamondValidation.
            Me.New
            ' The message keeps its own DiamondValidation instance and merges the caller's entries
            ' into it, so whatever the base constructor put there is kept alongside what the
            ' caller passed in.
            Me.DiamondValidation.Merge(diamondValidation)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Pairs with the Request wrapper above; the body payload is the ResponseData class in this
    ''' file, so its InsObjects and OperationSuccessful members travel inside this wrapper.
    ''' </summary>
    <MessageContract(WrapperName:="SmallSave.Response")> _
    Public Class Response : Inherits Messages.ResponseBase(Of ResponseData)

#Region "Constructors"

        ''' <summary>
        ''' The serialization layer and the overload below both go through this constructor, so any
        ''' setup added here applies to every Response.
        ''' </summary>
        Public Sub New()
            ' As with Request, DiamondValidation must be non-Nothing once this returns, or the
            ' overload's Merge call fails.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Same as the Request constructor: the base setup runs first, then the given validation is
        ''' merged in.
        ''' </summary>
        Public Sub New(ByVal diamondValidation As DiamondValidation)
            ' The delegated call runs first, so the base class has prepared DiamondValidation
            ' before any entries are merged into it.
            Me.New
            ' Merging into the response's own object keeps both sets of entries: those added
            ' during base setup and those carried by the argument, for example validation gathered
            ' while processing a request.
            Me.DiamondValidation.Merge(diamondValidation)
        End Sub

#End Region

    End Class


End Namespace
