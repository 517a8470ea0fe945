' Defines the closed set of architectural style values exchanged as XML text under this namespace.
' Each member maps to one exact string. Members with an XmlEnumAttribute are written and read
' using that attribute's text, and the rest are written as their own identifier. XmlSerializer
' converts in both directions, so incoming text that matches no string makes deserialization fail
' instead of yielding a default, including text that differs only in case or spacing. The
' underlying integers follow declaration order, starting from zero.
Namespace Objects.ThirdParty.ProntoRequest

    ''' <summary>
    ''' SerializableAttribute lets runtime serializers persist values of this type, and those store
    ''' the underlying integer rather than the text, so declaration order matters: inserting a
    ''' member anywhere but the end shifts every later value and changes what previously stored
    ''' integers decode to. XmlTypeAttribute binds the type to the schema namespace that
    ''' XmlSerializer uses when it emits or matches values typed with this enum.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tARCHITECTURALSTYLE

        ''' <summary>
        ''' Identifiers cannot begin with a digit, so the three family-home counts take an Item
        ''' prefix while the XML text keeps the digit, spaces and hyphen. For example,
        ''' Item2FamilyHome is the first member, has value 0 and is written as 2 - Family Home.
        ''' Because it is 0, a field of this type that is never assigned also holds Item2FamilyHome
        ''' and is serialized as that text.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("2 - Family Home")>  _
        Item2FamilyHome

        <System.Xml.Serialization.XmlEnumAttribute("3 - Family Home")>  _
        Item3FamilyHome

        <System.Xml.Serialization.XmlEnumAttribute("4 - Family Home")>  _
        Item4FamilyHome

        ''' <summary>
        ''' The text keeps the spaced hyphen and capital F, and only that exact form round-trips;
        ''' AFrame has value 3, after the three Item members.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("A - Frame")>  _
        AFrame

        ''' <summary>
        ''' Adam, Adirondack and Adobe have no XmlEnumAttribute, so the identifier itself is the XML
        ''' text and must match character for character, including the capital first letter; Adam is
        ''' value 4.
        ''' </summary>
        Adam

        Adirondack

        Adobe

        <System.Xml.Serialization.XmlEnumAttribute("American 4-Square")>  _
        American4Square

        <System.Xml.Serialization.XmlEnumAttribute("Architecturally Unique")>  _
        ArchitecturallyUnique

        <System.Xml.Serialization.XmlEnumAttribute("Art Deco")>  _
        ArtDeco

        <System.Xml.Serialization.XmlEnumAttribute("Art Moderne")>  _
        ArtModerne

        <System.Xml.Serialization.XmlEnumAttribute("Arts and Crafts Style")>  _
        ArtsandCraftsStyle

        ''' <summary>
        ''' Basic, at value 12, again uses its bare identifier; a member without an attribute cannot
        ''' carry a space or punctuation in its XML form.
        ''' </summary>
        Basic

        <System.Xml.Serialization.XmlEnumAttribute("Bay Region")>  _
        BayRegion

        <System.Xml.Serialization.XmlEnumAttribute("Beaux Arts")>  _
        BeauxArts

        ''' <summary>
        ''' The schema text is Bi - level with spaces around the hyphen, while the identifier drops
        ''' them; Enum.ToString and Enum.Parse work on the identifier Bilevel, so only XmlSerializer
        ''' produces or accepts the spaced form.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Bi - level")>  _
        Bilevel

        ''' <summary>
        ''' Brownstone and its variants are separate members with separate values (Brownstone is 16,
        ''' BrownstoneBowfrontVictorian 17), so a variant is not a flag on the base style and cannot
        ''' be combined with it; each qualified text after the comma names a distinct choice.
        ''' </summary>
        Brownstone

        <System.Xml.Serialization.XmlEnumAttribute("Brownstone, Bowfront Victorian")>  _
        BrownstoneBowfrontVictorian

        ''' <summary>
        ''' The End Unit qualifier is folded into its own member rather than carried as a separate
        ''' value, so a style that allows an end unit appears twice, once with and once without the
        ''' suffix.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Brownstone, Bowfront Victorian - End Unit")>  _
        BrownstoneBowfrontVictorianEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("Brownstone, End Unit")>  _
        BrownstoneEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("Brownstone, Stand Alone")>  _
        BrownstoneStandAlone

        <System.Xml.Serialization.XmlEnumAttribute("Brownstone, Victorian")>  _
        BrownstoneVictorian

        <System.Xml.Serialization.XmlEnumAttribute("Brownstone, Victorian - End Unit")>  _
        BrownstoneVictorianEndUnit

        Bungalow

        <System.Xml.Serialization.XmlEnumAttribute("California Ranch")>  _
        CaliforniaRanch

        <System.Xml.Serialization.XmlEnumAttribute("Cape Cod")>  _
        CapeCod

        <System.Xml.Serialization.XmlEnumAttribute("Carpenter Gothic")>  _
        CarpenterGothic

        <System.Xml.Serialization.XmlEnumAttribute("Castle - like")>  _
        Castlelike

        Chalet

        Charleston

        Chateau

        ''' <summary>
        ''' The City House group follows the same layout as Brownstone: a base member, a plain End
        ''' Unit member, then each sub-style as a pair without and with the End Unit suffix; the
        ''' comma and space in the text are part of the value.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("City House")>  _
        CityHouse

        <System.Xml.Serialization.XmlEnumAttribute("City House, Art Deco")>  _
        CityHouseArtDeco

        <System.Xml.Serialization.XmlEnumAttribute("City House, Art Deco - End Unit")>  _
        CityHouseArtDecoEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, Art Moderne")>  _
        CityHouseArtModerne

        <System.Xml.Serialization.XmlEnumAttribute("City House, Art Moderne - End Unit")>  _
        CityHouseArtModerneEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, Beaux Arts Classical")>  _
        CityHouseBeauxArtsClassical

        <System.Xml.Serialization.XmlEnumAttribute("City House, Beaux Arts Classical - End Unit")>  _
        CityHouseBeauxArtsClassicalEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, End Unit")>  _
        CityHouseEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, Gothic")>  _
        CityHouseGothic

        <System.Xml.Serialization.XmlEnumAttribute("City House, Gothic - End Unit")>  _
        CityHouseGothicEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, International Style")>  _
        CityHouseInternationalStyle

        <System.Xml.Serialization.XmlEnumAttribute("City House, International Style - End Unit")>  _
        CityHouseInternationalStyleEndUnit

        ''' <summary>
        ''' The text is matched exactly as spelled here, so a sender using any other spelling of
        ''' this style gets a deserialization error rather than this member; the same holds for the
        ''' paired End Unit member below.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("City House, Itallianate")>  _
        CityHouseItallianate

        <System.Xml.Serialization.XmlEnumAttribute("City House, Itallianate - End Unit")>  _
        CityHouseItallianateEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, Neo-Classical")>  _
        CityHouseNeoClassical

        <System.Xml.Serialization.XmlEnumAttribute("City House, Neo-Classical - End Unit")>  _
        CityHouseNeoClassicalEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, Renaissance")>  _
        CityHouseRenaissance

        <System.Xml.Serialization.XmlEnumAttribute("City House, Renaissance - End Unit")>  _
        CityHouseRenaissanceEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, Renaissance Revival")>  _
        CityHouseRenaissanceRevival

        <System.Xml.Serialization.XmlEnumAttribute("City House, Renaissance Revival - End Unit")>  _
        CityHouseRenaissanceRevivalEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, Romanesque")>  _
        CityHouseRomanesque

        <System.Xml.Serialization.XmlEnumAttribute("City House, Romanesque - End Unit")>  _
        CityHouseRomanesqueEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, Second Empire")>  _
        CityHouseSecondEmpire

        <System.Xml.Serialization.XmlEnumAttribute("City House, Second Empire - End Unit")>  _
        CityHouseSecondEmpireEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("City House, Sullivanesque")>  _
        CityHouseSullivanesque

        <System.Xml.Serialization.XmlEnumAttribute("City House, Sullivanesque - End Unit")>  _
        CityHouseSullivanesqueEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("Classical Revival")>  _
        ClassicalRevival

        ''' <summary>
        ''' Colonial is a plain identifier, while its qualified forms below carry their text in
        ''' attributes; a value of Colonial alone matches none of the comma-qualified Colonial
        ''' strings.
        ''' </summary>
        Colonial

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Custom")>  _
        ColonialCustom

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Dutch")>  _
        ColonialDutch

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Early American")>  _
        ColonialEarlyAmerican

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Eclectic")>  _
        ColonialEclectic

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, French")>  _
        ColonialFrench

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, German")>  _
        ColonialGerman

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Manor")>  _
        ColonialManor

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, New England Style")>  _
        ColonialNewEnglandStyle

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Plantation")>  _
        ColonialPlantation

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Revival")>  _
        ColonialRevival

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Revival Eclectic")>  _
        ColonialRevivalEclectic

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Southern")>  _
        ColonialSouthern

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Spanish")>  _
        ColonialSpanish

        <System.Xml.Serialization.XmlEnumAttribute("Colonial, Tract")>  _
        ColonialTract

        <System.Xml.Serialization.XmlEnumAttribute("Completely Custom")>  _
        CompletelyCustom

        Conch

        Contemporary

        <System.Xml.Serialization.XmlEnumAttribute("Contemporary, California")>  _
        ContemporaryCalifornia

        <System.Xml.Serialization.XmlEnumAttribute("Contemporary, English")>  _
        ContemporaryEnglish

        <System.Xml.Serialization.XmlEnumAttribute("Contemporary, French")>  _
        ContemporaryFrench

        <System.Xml.Serialization.XmlEnumAttribute("Contemporary, Tudor")>  _
        ContemporaryTudor

        <System.Xml.Serialization.XmlEnumAttribute("Contractor Modern")>  _
        ContractorModern

        <System.Xml.Serialization.XmlEnumAttribute("Converted Barn")>  _
        ConvertedBarn

        Cottage

        <System.Xml.Serialization.XmlEnumAttribute("Country Style")>  _
        CountryStyle

        <System.Xml.Serialization.XmlEnumAttribute("Craftsman Style")>  _
        CraftsmanStyle

        Deconstruction

        ''' <summary>
        ''' Long descriptive values such as this one are single enumeration strings, not free text;
        ''' spacing and capitalisation inside them are part of the match.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Designed by a Famous Architect")>  _
        DesignedbyaFamousArchitect

        Duplex

        <System.Xml.Serialization.XmlEnumAttribute("Earth Shelter, Bermed")>  _
        EarthShelterBermed

        <System.Xml.Serialization.XmlEnumAttribute("Earth Shelter, Hillside")>  _
        EarthShelterHillside

        <System.Xml.Serialization.XmlEnumAttribute("Earth Shelter, Underground")>  _
        EarthShelterUnderground

        Eastlake

        <System.Xml.Serialization.XmlEnumAttribute("Eclectic, French")>  _
        EclecticFrench

        <System.Xml.Serialization.XmlEnumAttribute("Eclectic, Neoclassical")>  _
        EclecticNeoclassical

        <System.Xml.Serialization.XmlEnumAttribute("English Style")>  _
        EnglishStyle

        <System.Xml.Serialization.XmlEnumAttribute("European Influenced")>  _
        EuropeanInfluenced

        Farmhouse

        Federal

        Fourplex

        <System.Xml.Serialization.XmlEnumAttribute("French Provincial")>  _
        FrenchProvincial

        <System.Xml.Serialization.XmlEnumAttribute("French Style")>  _
        FrenchStyle

        Georgian

        <System.Xml.Serialization.XmlEnumAttribute("Georgian Revival")>  _
        GeorgianRevival

        <System.Xml.Serialization.XmlEnumAttribute("German Stone")>  _
        GermanStone

        Gingerbread

        <System.Xml.Serialization.XmlEnumAttribute("Gothic Revival")>  _
        GothicRevival

        <System.Xml.Serialization.XmlEnumAttribute("Greek Revival")>  _
        GreekRevival

        <System.Xml.Serialization.XmlEnumAttribute("Gulf Coast Style")>  _
        GulfCoastStyle

        <System.Xml.Serialization.XmlEnumAttribute("High Ranch")>  _
        HighRanch

        <System.Xml.Serialization.XmlEnumAttribute("International Style")>  _
        InternationalStyle

        <System.Xml.Serialization.XmlEnumAttribute("Italian Villa")>  _
        ItalianVilla

        Italianate

        <System.Xml.Serialization.XmlEnumAttribute("Katrina Cottage")>  _
        KatrinaCottage

        <System.Xml.Serialization.XmlEnumAttribute("Key West Style")>  _
        KeyWestStyle

        Log

        Mansard

        Mansion

        Mediterranean

        <System.Xml.Serialization.XmlEnumAttribute("Mission Style")>  _
        MissionStyle

        Moderne

        <System.Xml.Serialization.XmlEnumAttribute("Monterey Style")>  _
        MontereyStyle

        <System.Xml.Serialization.XmlEnumAttribute("Neo-Classical")>  _
        NeoClassical

        <System.Xml.Serialization.XmlEnumAttribute("Neo-Colonial")>  _
        NeoColonial

        <System.Xml.Serialization.XmlEnumAttribute("Neo-French")>  _
        NeoFrench

        <System.Xml.Serialization.XmlEnumAttribute("Neo-Mediterranean")>  _
        NeoMediterranean

        <System.Xml.Serialization.XmlEnumAttribute("Neo-Tudor")>  _
        NeoTudor

        <System.Xml.Serialization.XmlEnumAttribute("Neo-Victorian")>  _
        NeoVictorian

        <System.Xml.Serialization.XmlEnumAttribute("Normandy Style")>  _
        NormandyStyle

        Octagon

        ''' <summary>
        ''' Spaced hyphens appear in One - of - a - Kind just as in Bi - level and Tri - level; the
        ''' identifier OneofaKind removes both the spaces and the hyphens.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("One - of - a - Kind")>  _
        OneofaKind

        Palatial

        Period

        <System.Xml.Serialization.XmlEnumAttribute("Post Modern")>  _
        PostModern

        <System.Xml.Serialization.XmlEnumAttribute("Prairie Style")>  _
        PrairieStyle

        <System.Xml.Serialization.XmlEnumAttribute("Public Building-like")>  _
        PublicBuildinglike

        Pueblo

        <System.Xml.Serialization.XmlEnumAttribute("Queen Anne")>  _
        QueenAnne

        <System.Xml.Serialization.XmlEnumAttribute("Raised Cape")>  _
        RaisedCape

        <System.Xml.Serialization.XmlEnumAttribute("Raised Ranch")>  _
        RaisedRanch

        Rambler

        <System.Xml.Serialization.XmlEnumAttribute("Rammed Earth")>  _
        RammedEarth

        Ranch

        Regency

        <System.Xml.Serialization.XmlEnumAttribute("Renaissance Revival")>  _
        RenaissanceRevival

        <System.Xml.Serialization.XmlEnumAttribute("Richardsonian Romanesque")>  _
        RichardsonianRomanesque

        Romanesque

        Saltbox

        <System.Xml.Serialization.XmlEnumAttribute("Santa Barbara")>  _
        SantaBarbara

        <System.Xml.Serialization.XmlEnumAttribute("Santa Fe Style")>  _
        SantaFeStyle

        <System.Xml.Serialization.XmlEnumAttribute("Second Empire")>  _
        SecondEmpire

        Shaker

        <System.Xml.Serialization.XmlEnumAttribute("Shingle Style")>  _
        ShingleStyle

        <System.Xml.Serialization.XmlEnumAttribute("Shotgun Style")>  _
        ShotgunStyle

        <System.Xml.Serialization.XmlEnumAttribute("Soil Cement")>  _
        SoilCement

        <System.Xml.Serialization.XmlEnumAttribute("Southampton Style")>  _
        SouthamptonStyle

        <System.Xml.Serialization.XmlEnumAttribute("Spanish Mission")>  _
        SpanishMission

        <System.Xml.Serialization.XmlEnumAttribute("Spanish Revival")>  _
        SpanishRevival

        <System.Xml.Serialization.XmlEnumAttribute("Spanish Style")>  _
        SpanishStyle

        ''' <summary>
        ''' Unlike most multi-word styles here, Split entry and Split level keep the second word
        ''' lowercase in the text, so a title-cased Split Entry from a caller is not accepted.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Split entry")>  _
        Splitentry

        <System.Xml.Serialization.XmlEnumAttribute("Split level")>  _
        Splitlevel

        <System.Xml.Serialization.XmlEnumAttribute("Stick, Eastern")>  _
        StickEastern

        <System.Xml.Serialization.XmlEnumAttribute("Stick, Western")>  _
        StickWestern

        Strawbale

        Sullivanesque

        ''' <summary>
        ''' Townhouse, its End Unit member and the Federal and Georgian pairs mirror the City House
        ''' layout; each is one mutually exclusive value, so a townhouse that is also an end unit
        ''' must use TownhouseEndUnit rather than two values.
        ''' </summary>
        Townhouse

        <System.Xml.Serialization.XmlEnumAttribute("Townhouse, End Unit")>  _
        TownhouseEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("Townhouse, Federal Style")>  _
        TownhouseFederalStyle

        <System.Xml.Serialization.XmlEnumAttribute("Townhouse, Federal Style - End Unit")>  _
        TownhouseFederalStyleEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("Townhouse, Georgian Style")>  _
        TownhouseGeorgianStyle

        <System.Xml.Serialization.XmlEnumAttribute("Townhouse, Georgian Style - End Unit")>  _
        TownhouseGeorgianStyleEndUnit

        <System.Xml.Serialization.XmlEnumAttribute("Tract home")>  _
        Tracthome

        <System.Xml.Serialization.XmlEnumAttribute("Tri - level")>  _
        Trilevel

        Triplex

        Tudor

        Tuscan

        Usonian

        ''' <summary>
        ''' The slash is part of the text; the identifier simply drops it.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Vernacular/Folk")>  _
        VernacularFolk

        Victorian

        <System.Xml.Serialization.XmlEnumAttribute("Western Mountain")>  _
        WesternMountain

        ''' <summary>
        ''' Wrightian is declared last and so takes the highest underlying value; adding new members
        ''' after it is the only way to leave existing integer values unchanged.
        ''' </summary>
        Wrightian
    End Enum

End Namespace
