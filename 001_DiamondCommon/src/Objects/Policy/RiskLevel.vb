Imports System.Runtime.Serialization

Namespace Objects.Policy

    ''' <summary>
    ''' The risks of one line of business (LOB.RiskLevel). Each collection is created on first read,
    ''' so callers never get Nothing; an empty collection made that way records no change.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Aircraft))>
    <KnownType(GetType(Airport))>
    <KnownType(GetType(Applicant))>
    <KnownType(GetType(BusinessOwnersInformationOtherThanContractors))>
    <KnownType(GetType(Driver))>
    <KnownType(GetType(FarmLiability))>
    <KnownType(GetType(LiabilityDetail))>
    <KnownType(GetType(Location))>
    <KnownType(GetType(MiscellaneousLiability))>
    <KnownType(GetType(Motorcycle))>
    <KnownType(GetType([Operator]))>
    <KnownType(GetType(Pilot))>
    <KnownType(GetType(RecreationalVehicle))>
    <KnownType(GetType(Vehicle))>
    <KnownType(GetType(Watercraft))>
    Public Class RiskLevel
        Inherits InsObject

#Region " Fields "
        ''' <summary>
        ''' Not a DataMember and marked NonSerialized, so no serializer carries it; on a
        ''' deserialized object it starts as Nothing and the Children getter builds it again on
        ''' first read.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of RiskLevel)
        ''' <summary>
        ''' Subclasses can read these Protected fields directly and skip the lazy creation in the
        ''' property getters, so code there can still see Nothing. Under EmitDefaultValue:=False
        ''' only a Nothing field is left out of the payload. Once a getter has run, an empty
        ''' collection is sent as an empty element instead.
        ''' </summary>
        <DataMember(Name:="Aircrafts", EmitDefaultValue:=False)>
        Protected m_Aircrafts As InsCollection(Of Aircraft)
        <DataMember(Name:="Airports", EmitDefaultValue:=False)>
        Protected m_Airports As InsCollection(Of Airport)
        <DataMember(Name:="Applicants", EmitDefaultValue:=False)>
        Protected m_Applicants As InsCollection(Of Applicant)
        ''' <summary>
        ''' The field, its element type and the property all share the name
        ''' BusinessOwnersInformationOtherThanContractors. The DataMember name must stay equal to
        ''' the string passed to SetFieldValue and to Children.Add.
        ''' </summary>
        <DataMember(Name:="BusinessOwnersInformationOtherThanContractors", EmitDefaultValue:=False)>
        Protected m_BusinessOwnersInformationOtherThanContractors As InsCollection(Of BusinessOwnersInformationOtherThanContractors)
        <DataMember(Name:="Drivers", EmitDefaultValue:=False)>
        Protected m_Drivers As InsCollection(Of Driver)
        <DataMember(Name:="FarmLiabilities", EmitDefaultValue:=False)>
        Protected m_FarmLiabilities As InsCollection(Of FarmLiability)
        <DataMember(Name:="LiabilityDetails", EmitDefaultValue:=False)>
        Protected m_LiabilityDetails As InsCollection(Of LiabilityDetail)
        <DataMember(Name:="Locations", EmitDefaultValue:=False)>
        Protected m_Locations As InsCollection(Of Location)
        <DataMember(Name:="MiscellaneousLiabilities", EmitDefaultValue:=False)>
        Protected m_MiscellaneousLiabilities As InsCollection(Of MiscellaneousLiability)
        <DataMember(Name:="Motorcycles", EmitDefaultValue:=False)>
        Protected m_Motorcycles As InsCollection(Of Motorcycle)
        ''' <summary>
        ''' The brackets in [Operator] are needed because Operator is a Visual Basic keyword; the
        ''' DataMember name Operators does not depend on them.
        ''' </summary>
        <DataMember(Name:="Operators", EmitDefaultValue:=False)>
        Protected m_Operators As InsCollection(Of [Operator])
        <DataMember(Name:="Pilots", EmitDefaultValue:=False)>
        Protected m_Pilots As InsCollection(Of Pilot)
        <DataMember(Name:="RecreationalVehicles", EmitDefaultValue:=False)>
        Protected m_RecreationalVehicles As InsCollection(Of RecreationalVehicle)
        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
        Protected m_Vehicles As InsCollection(Of Vehicle)
        <DataMember(Name:="Watercrafts", EmitDefaultValue:=False)>
        Protected m_Watercrafts As InsCollection(Of Watercraft)
#End Region

#Region " Properties "
        ''' <summary>
        ''' Reading this property changes what is serialized, because the getter writes the field:
        ''' before the read a Nothing field is omitted, and after it an empty Aircrafts element is
        ''' emitted. Assigning Nothing is passed through as is, and the next read replaces it with a
        ''' new empty collection.
        ''' </summary>
        Public Property Aircrafts() As InsCollection(Of Aircraft)
            Get
                If m_Aircrafts Is Nothing Then m_Aircrafts = New InsCollection(Of Aircraft)()
                Return m_Aircrafts
            End Get
            Set(ByVal value As InsCollection(Of Aircraft))
                ' The name "Aircrafts" must match the DataMember name and the key used in
                ' Children. Every collection setter in this class passes False as the last
                ' argument, so a new collection property should do the same.
                SetFieldValue(m_Aircrafts, value, "Aircrafts", False)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as Aircrafts; the string "Airports" is shared by the DataMember, this
        ''' setter and the Children entry, so rename all three together.
        ''' </summary>
        Public Property Airports() As InsCollection(Of Airport)
            Get
                If m_Airports Is Nothing Then m_Airports = New InsCollection(Of Airport)()
                Return m_Airports
            End Get
            Set(ByVal value As InsCollection(Of Airport))
                SetFieldValue(m_Airports, value, "Airports", False)
            End Set
        End Property

        Public Property Applicants() As InsCollection(Of Applicant)
            Get
                If m_Applicants Is Nothing Then m_Applicants = New InsCollection(Of Applicant)()
                Return m_Applicants
            End Get
            Set(ByVal value As InsCollection(Of Applicant))
                SetFieldValue(m_Applicants, value, "Applicants", False)
            End Set
        End Property

        Public Property BusinessOwnersInformationOtherThanContractors() As InsCollection(Of BusinessOwnersInformationOtherThanContractors)
            Get
                If m_BusinessOwnersInformationOtherThanContractors Is Nothing Then m_BusinessOwnersInformationOtherThanContractors = New InsCollection(Of BusinessOwnersInformationOtherThanContractors)()
                Return m_BusinessOwnersInformationOtherThanContractors
            End Get
            Set(ByVal value As InsCollection(Of BusinessOwnersInformationOtherThanContractors))
                SetFieldValue(m_BusinessOwnersInformationOtherThanContractors, value, "BusinessOwnersInformationOtherThanContractors", False)
            End Set
        End Property

        ''' <summary>
        ''' Same lazy-create and SetFieldValue pattern; "Drivers" must stay identical in the
        ''' DataMember, here and in Children.
        ''' </summary>
        Public Property Drivers() As InsCollection(Of Driver)
            Get
                If m_Drivers Is Nothing Then m_Drivers = New InsCollection(Of Driver)()
                Return m_Drivers
            End Get
            Set(ByVal value As InsCollection(Of Driver))
                SetFieldValue(m_Drivers, value, "Drivers", False)
            End Set
        End Property

        Public Property FarmLiabilities() As InsCollection(Of FarmLiability)
            Get
                If m_FarmLiabilities Is Nothing Then m_FarmLiabilities = New InsCollection(Of FarmLiability)()
                Return m_FarmLiabilities
            End Get
            Set(ByVal value As InsCollection(Of FarmLiability))
                SetFieldValue(m_FarmLiabilities, value, "FarmLiabilities", False)
            End Set
        End Property

        Public Property LiabilityDetails() As InsCollection(Of LiabilityDetail)
            Get
                If m_LiabilityDetails Is Nothing Then m_LiabilityDetails = New InsCollection(Of LiabilityDetail)()
                Return m_LiabilityDetails
            End Get
            Set(ByVal value As InsCollection(Of LiabilityDetail))
                SetFieldValue(m_LiabilityDetails, value, "LiabilityDetails", False)
            End Set
        End Property

        Public Property Locations() As InsCollection(Of Location)
            Get
                If m_Locations Is Nothing Then m_Locations = New InsCollection(Of Location)()
                Return m_Locations
            End Get
            Set(ByVal value As InsCollection(Of Location))
                SetFieldValue(m_Locations, value, "Locations", False)
            End Set
        End Property

        Public Property MiscellaneousLiabilities() As InsCollection(Of MiscellaneousLiability)
            Get
                If m_MiscellaneousLiabilities Is Nothing Then m_MiscellaneousLiabilities = New InsCollection(Of MiscellaneousLiability)()
                Return m_MiscellaneousLiabilities
            End Get
            Set(ByVal value As InsCollection(Of MiscellaneousLiability))
                SetFieldValue(m_MiscellaneousLiabilities, value, "MiscellaneousLiabilities", False)
            End Set
        End Property

        Public Property Motorcycles() As InsCollection(Of Motorcycle)
            Get
                If m_Motorcycles Is Nothing Then m_Motorcycles = New InsCollection(Of Motorcycle)()
                Return m_Motorcycles
            End Get
            Set(ByVal value As InsCollection(Of Motorcycle))
                SetFieldValue(m_Motorcycles, value, "Motorcycles", False)
            End Set
        End Property

        ''' <summary>
        ''' The bracketed [Operator] appears in the property type, the getter's New and the setter
        ''' parameter for the keyword reason noted on the field.
        ''' </summary>
        Public Property Operators() As InsCollection(Of [Operator])
            Get
                If m_Operators Is Nothing Then m_Operators = New InsCollection(Of [Operator])()
                Return m_Operators
            End Get
            Set(ByVal value As InsCollection(Of [Operator]))
                SetFieldValue(m_Operators, value, "Operators", False)
            End Set
        End Property

        Public Property Pilots() As InsCollection(Of Pilot)
            Get
                If m_Pilots Is Nothing Then m_Pilots = New InsCollection(Of Pilot)()
                Return m_Pilots
            End Get
            Set(ByVal value As InsCollection(Of Pilot))
                SetFieldValue(m_Pilots, value, "Pilots", False)
            End Set
        End Property

        Public Property RecreationalVehicles() As InsCollection(Of RecreationalVehicle)
            Get
                If m_RecreationalVehicles Is Nothing Then m_RecreationalVehicles = New InsCollection(Of RecreationalVehicle)()
                Return m_RecreationalVehicles
            End Get
            Set(ByVal value As InsCollection(Of RecreationalVehicle))
                SetFieldValue(m_RecreationalVehicles, value, "RecreationalVehicles", False)
            End Set
        End Property

        Public Property Vehicles() As InsCollection(Of Vehicle)
            Get
                If m_Vehicles Is Nothing Then m_Vehicles = New InsCollection(Of Vehicle)()
                Return m_Vehicles
            End Get
            Set(ByVal value As InsCollection(Of Vehicle))
                SetFieldValue(m_Vehicles, value, "Vehicles", False)
            End Set
        End Property

        ''' <summary>
        ''' Last of the fifteen collection properties. Adding another one also means adding a field
        ''' with its DataMember, a KnownType for the element type and an Add line in Children.
        ''' </summary>
        Public Property Watercrafts() As InsCollection(Of Watercraft)
            Get
                If m_Watercrafts Is Nothing Then m_Watercrafts = New InsCollection(Of Watercraft)()
                Return m_Watercrafts
            End Get
            Set(ByVal value As InsCollection(Of Watercraft))
                SetFieldValue(m_Watercrafts, value, "Watercrafts", False)
            End Set
        End Property

        ''' <summary>
        ''' Each entry pairs a name with a getter and a setter lambda for one of the fifteen
        ''' collections. The whole set is built on the first read and cached per instance.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' Built from MyBase.Children before this class's collections are added. Then
                    ' the fifteen Add calls below register the collections in the same order as
                    ' the fields.
                    m_Children = New Children(Of RiskLevel)(MyBase.Children)
                    ' The getter lambda reads through the Aircrafts property, so fetching a child
                    ' by name creates an empty collection if none exists. The setter lambda
                    ' assigns through the property, so the change goes through SetFieldValue just
                    ' like a direct assignment.
                    m_Children.Add(Of InsCollection(Of Aircraft))("Aircrafts", Function(x) x.Aircrafts, Sub(x, y) x.Aircrafts = y)
                    m_Children.Add(Of InsCollection(Of Airport))("Airports", Function(x) x.Airports, Sub(x, y) x.Airports = y)
                    m_Children.Add(Of InsCollection(Of Applicant))("Applicants", Function(x) x.Applicants, Sub(x, y) x.Applicants = y)
                    m_Children.Add(Of InsCollection(Of BusinessOwnersInformationOtherThanContractors))("BusinessOwnersInformationOtherThanContractors", Function(x) x.BusinessOwnersInformationOtherThanContractors, Sub(x, y) x.BusinessOwnersInformationOtherThanContractors = y)
                    m_Children.Add(Of InsCollection(Of Driver))("Drivers", Function(x) x.Drivers, Sub(x, y) x.Drivers = y)
                    m_Children.Add(Of InsCollection(Of FarmLiability))("FarmLiabilities", Function(x) x.FarmLiabilities, Sub(x, y) x.FarmLiabilities = y)
                    m_Children.Add(Of InsCollection(Of LiabilityDetail))("LiabilityDetails", Function(x) x.LiabilityDetails, Sub(x, y) x.LiabilityDetails = y)
                    m_Children.Add(Of InsCollection(Of Location))("Locations", Function(x) x.Locations, Sub(x, y) x.Locations = y)
                    m_Children.Add(Of InsCollection(Of MiscellaneousLiability))("MiscellaneousLiabilities", Function(x) x.MiscellaneousLiabilities, Sub(x, y) x.MiscellaneousLiabilities = y)
                    m_Children.Add(Of InsCollection(Of Motorcycle))("Motorcycles", Function(x) x.Motorcycles, Sub(x, y) x.Motorcycles = y)
                    ' Of InsCollection(Of [Operator]) needs the brackets for the same keyword
                    ' reason as the field and property.
                    m_Children.Add(Of InsCollection(Of [Operator]))("Operators", Function(x) x.Operators, Sub(x, y) x.Operators = y)
                    m_Children.Add(Of InsCollection(Of Pilot))("Pilots", Function(x) x.Pilots, Sub(x, y) x.Pilots = y)
                    m_Children.Add(Of InsCollection(Of RecreationalVehicle))("RecreationalVehicles", Function(x) x.RecreationalVehicles, Sub(x, y) x.RecreationalVehicles = y)
                    m_Children.Add(Of InsCollection(Of Vehicle))("Vehicles", Function(x) x.Vehicles, Sub(x, y) x.Vehicles = y)
                    m_Children.Add(Of InsCollection(Of Watercraft))("Watercrafts", Function(x) x.Watercrafts, Sub(x, y) x.Watercrafts = y)
                End If
                ' Later reads return this same cached instance until the object is deserialized
                ' again.
                Return m_Children
            End Get
        End Property
#End Region

    End Class

End Namespace
