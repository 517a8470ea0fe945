' Defines the exterior wall finish values that appear as XML text under this namespace.
' XmlSerializer maps each member to its XmlEnumAttribute string, or to its identifier where there
' is none, in both directions. Text matching no member fails deserialization. The underlying
' integers run from 0 at adobe in declaration order, so new members belong at the end if stored
' integers must keep their meaning.
Namespace Objects.ThirdParty.ProntoRequest

    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tEXTERIOR

        ''' <summary>
        ''' adobe and asphalt carry no attribute, so the lowercase identifier is the exact text;
        ''' adobe, as value 0, is also what an unassigned field holds.
        ''' </summary>
        adobe

        <System.Xml.Serialization.XmlEnumAttribute("aluminum siding")>  _
        aluminumsiding

        <System.Xml.Serialization.XmlEnumAttribute("asbestos replacement, cement fiber")>  _
        asbestosreplacementcementfiber

        asphalt

        <System.Xml.Serialization.XmlEnumAttribute("autoclaved aerated concrete, exposed")>  _
        autoclavedaeratedconcreteexposed

        <System.Xml.Serialization.XmlEnumAttribute("autoclaved aerated concrete, painted")>  _
        autoclavedaeratedconcretepainted

        <System.Xml.Serialization.XmlEnumAttribute("board and batten")>  _
        boardandbatten

        <System.Xml.Serialization.XmlEnumAttribute("brick masonry")>  _
        brickmasonry

        <System.Xml.Serialization.XmlEnumAttribute("brick w/block backup")>  _
        brickwblockbackup

        brownstone

        <System.Xml.Serialization.XmlEnumAttribute("cedar siding")>  _
        cedarsiding

        <System.Xml.Serialization.XmlEnumAttribute("cement fiber")>  _
        cementfiber

        clapboard

        <System.Xml.Serialization.XmlEnumAttribute("clay tile")>  _
        claytile

        <System.Xml.Serialization.XmlEnumAttribute("concrete block")>  _
        concreteblock

        <System.Xml.Serialization.XmlEnumAttribute("concrete block, painted")>  _
        concreteblockpainted

        <System.Xml.Serialization.XmlEnumAttribute("concrete, reinforced")>  _
        concretereinforced

        <System.Xml.Serialization.XmlEnumAttribute("decorative wood shingle")>  _
        decorativewoodshingle

        ''' <summary>
        ''' Drivit/EIFS keeps its capitals and slash in the text, unlike most of the lowercase
        ''' values in this list.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Drivit/EIFS")>  _
        DrivitEIFS

        <System.Xml.Serialization.XmlEnumAttribute("glass block")>  _
        glassblock

        <System.Xml.Serialization.XmlEnumAttribute("glass panels")>  _
        glasspanels

        <System.Xml.Serialization.XmlEnumAttribute("half log siding")>  _
        halflogsiding

        hardboard

        limestone

        <System.Xml.Serialization.XmlEnumAttribute("local stone")>  _
        localstone

        ''' <summary>
        ''' The doubled quote is the Visual Basic escape for one quote character, so the text is log
        ''' (&lt;11"diameter); XmlSerializer escapes the less-than sign when writing.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("log (<11""diameter)")>  _
        log11diameter

        ''' <summary>
        ''' Both log sizes reduce to the same letters once the less-than and greater-than signs are
        ''' removed from the identifier, so this one carries a trailing 1. The suffix says nothing
        ''' about size; only the attribute text distinguishes the two.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("log (>11""diameter)")>  _
        log11diameter1

        ''' <summary>
        ''' Masonite is written with a capital M because the identifier itself is the text.
        ''' </summary>
        Masonite

        <System.Xml.Serialization.XmlEnumAttribute("metal siding")>  _
        metalsiding

        paint

        <System.Xml.Serialization.XmlEnumAttribute("plywood with batts")>  _
        plywoodwithbatts

        <System.Xml.Serialization.XmlEnumAttribute("precast concrete")>  _
        precastconcrete

        <System.Xml.Serialization.XmlEnumAttribute("precast stone")>  _
        precaststone

        <System.Xml.Serialization.XmlEnumAttribute("rammed earth")>  _
        rammedearth

        <System.Xml.Serialization.XmlEnumAttribute("redwood siding")>  _
        redwoodsiding

        <System.Xml.Serialization.XmlEnumAttribute("siding, log")>  _
        sidinglog

        <System.Xml.Serialization.XmlEnumAttribute("solid stone")>  _
        solidstone

        <System.Xml.Serialization.XmlEnumAttribute("steel siding")>  _
        steelsiding

        <System.Xml.Serialization.XmlEnumAttribute("stone rubble")>  _
        stonerubble

        stucco

        <System.Xml.Serialization.XmlEnumAttribute("stucco over masonry")>  _
        stuccoovermasonry

        <System.Xml.Serialization.XmlEnumAttribute("stucco with half timbering")>  _
        stuccowithhalftimbering

        <System.Xml.Serialization.XmlEnumAttribute("stucco, slick finish")>  _
        stuccoslickfinish

        <System.Xml.Serialization.XmlEnumAttribute("stucco, smooth coat")>  _
        stuccosmoothcoat

        <System.Xml.Serialization.XmlEnumAttribute("stucco, Tuscan finish")>  _
        stuccoTuscanfinish

        ''' <summary>
        ''' The identifier T111siding drops the hyphen and space from T1-11 siding; the capital T is
        ''' kept in both.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("T1-11 siding")>  _
        T111siding

        <System.Xml.Serialization.XmlEnumAttribute("Tabby siding")>  _
        Tabbysiding

        <System.Xml.Serialization.XmlEnumAttribute("veneer, common brick")>  _
        veneercommonbrick

        <System.Xml.Serialization.XmlEnumAttribute("veneer, face brick")>  _
        veneerfacebrick

        <System.Xml.Serialization.XmlEnumAttribute("veneer, rubble")>  _
        veneerrubble

        <System.Xml.Serialization.XmlEnumAttribute("veneer, stone")>  _
        veneerstone

        <System.Xml.Serialization.XmlEnumAttribute("vinyl siding")>  _
        vinylsiding

        <System.Xml.Serialization.XmlEnumAttribute("wood shake/shingle")>  _
        woodshakeshingle

        <System.Xml.Serialization.XmlEnumAttribute("wood siding")>  _
        woodsiding

        ''' <summary>
        ''' wood stresskin panels is declared last and holds the highest underlying value.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("wood stresskin panels")>  _
        woodstresskinpanels
    End Enum

End Namespace
