' Defines the fixed sets of property-description values, such as foundation, locale, building
' shape, roof and site slope, that the XML serializer writes and reads as text in request
' documents. Every enum carries the same XML type namespace, so their values belong to one shared
' schema. XmlEnumAttribute supplies the exact wire text wherever it holds spaces, commas, slashes
' or parentheses that a member name cannot. Text read from XML must match a member's wire text
' exactly, including case, or deserialization fails with an exception.
Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.ProntoRequest

    ''' <summary>
    ''' Attributed members are written with their attribute text, so concreteblock goes out as
    ''' "concrete block". Members without one, such as brick or pier, are written as the member name
    ''' unchanged.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tFoundationType

        ''' <summary>
        ''' As the first member, brick has underlying value 0, so a field of this type that is never
        ''' assigned serializes as "brick".
        ''' </summary>
        brick

        <XmlEnumAttribute("concrete block")>  _
        concreteblock

        <XmlEnumAttribute("concrete slab")>  _
        concreteslab

        fieldstone

        ''' <summary>
        ''' The capital H in both the member and the wire text matters, because matching on read is
        ''' case sensitive.
        ''' </summary>
        <XmlEnumAttribute("Holland clay tile")>  _
        Hollandclaytile

        <XmlEnumAttribute("no permanent foundation")>  _
        nopermanentfoundation

        pier

        <XmlEnumAttribute("pier and beam")>  _
        pierandbeam

        pilings

        <XmlEnumAttribute("poured concrete")>  _
        pouredconcrete

        stone

        <XmlEnumAttribute("stone rubble and mortar")>  _
        stonerubbleandmortar

        <XmlEnumAttribute("treated wood")>  _
        treatedwood
    End Enum

    ''' <summary>
    ''' Several wire values contain a comma followed by a space, as in "city, large". The member
    ''' drops both characters, giving citylarge.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tLOCALE

        ''' <summary>
        ''' Value 0 makes beachfront the default for any unassigned locale field.
        ''' </summary>
        beachfront

        <XmlEnumAttribute("city, large")>  _
        citylarge

        <XmlEnumAttribute("city, medium")>  _
        citymedium

        <XmlEnumAttribute("city, small")>  _
        citysmall

        coastal

        <XmlEnumAttribute("exclusive pocket")>  _
        exclusivepocket

        <XmlEnumAttribute("gated community")>  _
        gatedcommunity

        ''' <summary>
        ''' The member name keeps only letters, so "island, accessible by boat only" maps to
        ''' islandaccessiblebyboatonly.
        ''' </summary>
        <XmlEnumAttribute("island, accessible by boat only")>  _
        islandaccessiblebyboatonly

        <XmlEnumAttribute("island, accessible by bridge")>  _
        islandaccessiblebybridge

        <XmlEnumAttribute("remote, moderate")>  _
        remotemoderate

        <XmlEnumAttribute("remote, slight")>  _
        remoteslight

        <XmlEnumAttribute("remote, very")>  _
        remotevery

        resort

        rural

        suburban

        town

        urban

        waterfront
    End Enum

    ''' <summary>
    ''' The type name is used exactly as declared, and callers refer to it by this spelling. Wire
    ''' values here include parentheses and hyphens, neither of which can appear in a member name.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tPHYSCIALSHAPE

        <XmlEnumAttribute("angular (few to no right angles)")>  _
        angularfewtonorightangles

        complicated

        contemporary

        <XmlEnumAttribute("curvy (extensive curves)")>  _
        curvyextensivecurves

        ''' <summary>
        ''' The wire text has a space on each side of the hyphen, "H - shaped", and input must
        ''' reproduce those spaces exactly.
        ''' </summary>
        <XmlEnumAttribute("H - shaped")>  _
        Hshaped

        <XmlEnumAttribute("I - shaped")>  _
        Ishaped

        <XmlEnumAttribute("L - shaped")>  _
        Lshaped

        octagonal

        rectangular

        <XmlEnumAttribute("rectangular with angled wing")>  _
        rectangularwithangledwing

        rounded

        square

        <XmlEnumAttribute("T - shaped")>  _
        Tshaped

        <XmlEnumAttribute("U - shaped")>  _
        Ushaped

        unique
    End Enum

    ''' <summary>
    ''' Neither member has an attribute, so the wire text is the literal "full" or "func". Full has
    ''' value 0 and is the default.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tREPCOSTTYPE

        full

        func
    End Enum

    ''' <summary>
    ''' Member order fixes the underlying integers: aluminum is 0 and each later member is one
    ''' higher. Inserting a member mid-list shifts every later integer but leaves the XML text
    ''' unchanged.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tROOFCOVERING

        aluminum

        <XmlEnumAttribute("architectural shingle")>  _
        architecturalshingle

        <XmlEnumAttribute("asbestos shingle replacement")>  _
        asbestosshinglereplacement

        <XmlEnumAttribute("asphalt shingle")>  _
        asphaltshingle

        <XmlEnumAttribute("asphalt shingle with solar panels")>  _
        asphaltshinglewithsolarpanels

        <XmlEnumAttribute("barrel tile")>  _
        barreltile

        ''' <summary>
        ''' The slash in "cedar shingle/shake" is not allowed in a name, so the member is
        ''' cedarshingleshake.
        ''' </summary>
        <XmlEnumAttribute("cedar shingle/shake")>  _
        cedarshingleshake

        <XmlEnumAttribute("cement fiber")>  _
        cementfiber

        <XmlEnumAttribute("clay tile")>  _
        claytile

        <XmlEnumAttribute("composition roll")>  _
        compositionroll

        <XmlEnumAttribute("composition shingle")>  _
        compositionshingle

        <XmlEnumAttribute("composition, built-up")>  _
        compositionbuiltup

        <XmlEnumAttribute("concrete tile")>  _
        concretetile

        ''' <summary>
        ''' With no attribute, the capitalized member name itself is the wire text, "Dibiten".
        ''' </summary>
        Dibiten

        <XmlEnumAttribute("dimensional asphalt shingle")>  _
        dimensionalasphaltshingle

        <XmlEnumAttribute("earth covered")>  _
        earthcovered

        Elastomeric

        <XmlEnumAttribute("EPDM membrane")>  _
        EPDMmembrane

        <XmlEnumAttribute("fiberglass shingle")>  _
        fiberglassshingle

        <XmlEnumAttribute("glass panel")>  _
        glasspanel

        <XmlEnumAttribute("glazed tile")>  _
        glazedtile

        <XmlEnumAttribute("hail proof shingle")>  _
        hailproofshingle

        <XmlEnumAttribute("Lamarite shingle")>  _
        Lamariteshingle

        <XmlEnumAttribute("Ludowici tile")>  _
        Ludowicitile

        <XmlEnumAttribute("metal other than standing seam")>  _
        metalotherthanstandingseam

        <XmlEnumAttribute("metal, corrugated")>  _
        metalcorrugated

        <XmlEnumAttribute("metal, ribbed")>  _
        metalribbed

        <XmlEnumAttribute("Minera shingle")>  _
        Minerashingle

        <XmlEnumAttribute("polyurethane foam")>  _
        polyurethanefoam

        <XmlEnumAttribute("PVC membrane")>  _
        PVCmembrane

        <XmlEnumAttribute("red slate")>  _
        redslate

        rubber

        slate

        <XmlEnumAttribute("slate, graduated")>  _
        slategraduated

        <XmlEnumAttribute("slate, patterned")>  _
        slatepatterned

        <XmlEnumAttribute("slate, synthetic")>  _
        slatesynthetic

        <XmlEnumAttribute("Spanish tile")>  _
        Spanishtile

        <XmlEnumAttribute("standing seam copper")>  _
        standingseamcopper

        <XmlEnumAttribute("standing seam metal")>  _
        standingseammetal

        steel

        <XmlEnumAttribute("steel with solar panels")>  _
        steelwithsolarpanels

        <XmlEnumAttribute("tar and gravel")>  _
        tarandgravel

        <XmlEnumAttribute("tile with solar panels")>  _
        tilewithsolarpanels

        <XmlEnumAttribute("TPO membrane")>  _
        TPOmembrane

        <XmlEnumAttribute("wood shake")>  _
        woodshake

        <XmlEnumAttribute("wood shingle")>  _
        woodshingle
    End Enum

    ''' <summary>
    ''' Members run from flat (0) to steep (3) in increasing pitch, so integer comparisons follow
    ''' that order as long as the declaration order is kept.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tROOFPITCH

        flat

        slight

        moderate

        steep
    End Enum

    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tRoofConfiguration

        flat

        gable

        <XmlEnumAttribute("gable with dormers")>  _
        gablewithdormers

        gambrel

        hip

        <XmlEnumAttribute("hip with gable dormers")>  _
        hipwithgabledormers

        mansard

        <XmlEnumAttribute("multi-level contemporary")>  _
        multilevelcontemporary

        <XmlEnumAttribute("salt box")>  _
        saltbox

        shed
    End Enum

    ''' <summary>
    ''' Its first four members share names and positions 0 to 3 with tROOFPITCH. It remains a
    ''' distinct type, though, and verysteep (4) has no counterpart there.
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tSlopeOfSite

        flat

        slight

        moderate

        steep

        <XmlEnumAttribute("very steep")>  _
        verysteep
    End Enum

    ''' <summary>
    ''' yes is 0 and no is 1, so an unassigned field of this type serializes as "yes", not "no".
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tYESNO

        yes

        no
    End Enum

    <GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     SerializableAttribute(),  _
     XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tYESONLY

        ''' <summary>
        ''' With one member, yes (0), the only named value a field of this type can hold is "yes",
        ''' and that is also its default.
        ''' </summary>
        yes
    End Enum

End Namespace
