' Lists the kinds of building area that can be named in the XML exchanged under this namespace,
' such as stories, basements, garages, decks and porches. As with the other enums here,
' XmlSerializer writes each member as its XmlEnumAttribute text, or as its identifier when there
' is none, and rejects text that matches no member. The values are nearly all lowercase, so case
' must match the schema strings exactly. An unassigned field of this type holds 0, which is
' Item12story.
Namespace Objects.ThirdParty.ProntoRequest

    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tAREANAME

        ''' <summary>
        ''' The fraction strings start with digits, so the identifiers take an Item prefix and lose
        ''' the slash; Item12story means 1/2 story, not twelve stories.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("1/2 story")>  _
        Item12story

        <System.Xml.Serialization.XmlEnumAttribute("3/4 story")>  _
        Item34story

        ''' <summary>
        ''' The comma-qualified forms such as attic, finished and attic, unfinished are distinct
        ''' values; there is no member for attic alone.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("attic, finished")>  _
        atticfinished

        <System.Xml.Serialization.XmlEnumAttribute("attic, unfinished")>  _
        atticunfinished

        ''' <summary>
        ''' balcony has no attribute, so its lowercase identifier is the exact XML text.
        ''' </summary>
        balcony

        <System.Xml.Serialization.XmlEnumAttribute("barn, attached")>  _
        barnattached

        <System.Xml.Serialization.XmlEnumAttribute("basement, finished below grade")>  _
        basementfinishedbelowgrade

        <System.Xml.Serialization.XmlEnumAttribute("basement, finished walk out")>  _
        basementfinishedwalkout

        <System.Xml.Serialization.XmlEnumAttribute("basement, garden level")>  _
        basementgardenlevel

        <System.Xml.Serialization.XmlEnumAttribute("basement, partially finished")>  _
        basementpartiallyfinished

        <System.Xml.Serialization.XmlEnumAttribute("basement, partially finished walk-out")>  _
        basementpartiallyfinishedwalkout

        <System.Xml.Serialization.XmlEnumAttribute("basement, unfinished")>  _
        basementunfinished

        ''' <summary>
        ''' The w/ abbreviation and slash stay in the text while the identifier collapses them to
        ''' wbreakawaywalls; the same pattern recurs for crawlspace, garage basement and storage
        ''' area.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("basement, unfinished w/breakaway walls")>  _
        basementunfinishedwbreakawaywalls

        <System.Xml.Serialization.XmlEnumAttribute("basement, unfinished walk-out")>  _
        basementunfinishedwalkout

        <System.Xml.Serialization.XmlEnumAttribute("bonus room")>  _
        bonusroom

        <System.Xml.Serialization.XmlEnumAttribute("bowling alley")>  _
        bowlingalley

        <System.Xml.Serialization.XmlEnumAttribute("breeze way")>  _
        breezeway

        carport

        cellar

        conservatory

        ''' <summary>
        ''' crawl space is written with a space, and crawlspace w/breakaway walls without one; a
        ''' caller must send each spelling exactly as given.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("crawl space")>  _
        crawlspace

        <System.Xml.Serialization.XmlEnumAttribute("crawlspace w/breakaway walls")>  _
        crawlspacewbreakawaywalls

        <System.Xml.Serialization.XmlEnumAttribute("deck, roof")>  _
        deckroof

        <System.Xml.Serialization.XmlEnumAttribute("deck, specialty wood")>  _
        deckspecialtywood

        <System.Xml.Serialization.XmlEnumAttribute("deck, synthetic lumber")>  _
        decksyntheticlumber

        <System.Xml.Serialization.XmlEnumAttribute("deck, wood")>  _
        deckwood

        ''' <summary>
        ''' English basement is the only value in this list that begins with a capital letter, and
        ''' the capital is required for a match.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("English basement")>  _
        Englishbasement

        <System.Xml.Serialization.XmlEnumAttribute("finished room over garage")>  _
        finishedroomovergarage

        <System.Xml.Serialization.XmlEnumAttribute("garage, attached")>  _
        garageattached

        <System.Xml.Serialization.XmlEnumAttribute("garage, basement")>  _
        garagebasement

        <System.Xml.Serialization.XmlEnumAttribute("garage, basement w/breakaway walls")>  _
        garagebasementwbreakawaywalls

        <System.Xml.Serialization.XmlEnumAttribute("garage, built-in")>  _
        garagebuiltin

        <System.Xml.Serialization.XmlEnumAttribute("garage, finished attached")>  _
        garagefinishedattached

        <System.Xml.Serialization.XmlEnumAttribute("garage, finished basement")>  _
        garagefinishedbasement

        <System.Xml.Serialization.XmlEnumAttribute("garage, finished built-in")>  _
        garagefinishedbuiltin

        greenhouse

        ''' <summary>
        ''' half story and three-quarter story are separate members from 1/2 story and 3/4 story,
        ''' with their own integer values, so code that groups areas by size must check both forms.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("half story")>  _
        halfstory

        <System.Xml.Serialization.XmlEnumAttribute("indoor basketball court")>  _
        indoorbasketballcourt

        <System.Xml.Serialization.XmlEnumAttribute("indoor swimming pool")>  _
        indoorswimmingpool

        <System.Xml.Serialization.XmlEnumAttribute("indoor tennis court")>  _
        indoortenniscourt

        lanai

        <System.Xml.Serialization.XmlEnumAttribute("living area")>  _
        livingarea

        <System.Xml.Serialization.XmlEnumAttribute("living area, finished")>  _
        livingareafinished

        <System.Xml.Serialization.XmlEnumAttribute("living area, unfinished")>  _
        livingareaunfinished

        <System.Xml.Serialization.XmlEnumAttribute("lower level, finished")>  _
        lowerlevelfinished

        <System.Xml.Serialization.XmlEnumAttribute("lower level, finished walk-out")>  _
        lowerlevelfinishedwalkout

        <System.Xml.Serialization.XmlEnumAttribute("lower level, partially finished")>  _
        lowerlevelpartiallyfinished

        <System.Xml.Serialization.XmlEnumAttribute("lower level, partially finished walk-out")>  _
        lowerlevelpartiallyfinishedwalkout

        <System.Xml.Serialization.XmlEnumAttribute("lower level, unfinished")>  _
        lowerlevelunfinished

        <System.Xml.Serialization.XmlEnumAttribute("lower level, unfinished walk-out")>  _
        lowerlevelunfinishedwalkout

        ''' <summary>
        ''' other is an ordinary member that sits mid-list in declaration order, so it is not the
        ''' zero default of the type.
        ''' </summary>
        other

        passageway

        <System.Xml.Serialization.XmlEnumAttribute("patio, covered")>  _
        patiocovered

        <System.Xml.Serialization.XmlEnumAttribute("patio, covered/elevated")>  _
        patiocoveredelevated

        <System.Xml.Serialization.XmlEnumAttribute("patio, elevated")>  _
        patioelevated

        pergola

        <System.Xml.Serialization.XmlEnumAttribute("porch, covered")>  _
        porchcovered

        <System.Xml.Serialization.XmlEnumAttribute("porch, enclosed")>  _
        porchenclosed

        <System.Xml.Serialization.XmlEnumAttribute("porch, open")>  _
        porchopen

        <System.Xml.Serialization.XmlEnumAttribute("porch, screened")>  _
        porchscreened

        <System.Xml.Serialization.XmlEnumAttribute("porte cochere")>  _
        portecochere

        ''' <summary>
        ''' The parenthesised qualifier is part of the text; the identifier drops the parentheses
        ''' and spaces.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("screened pool (screening only)")>  _
        screenedpoolscreeningonly

        solarium

        <System.Xml.Serialization.XmlEnumAttribute("stable, attached")>  _
        stableattached

        stoop

        <System.Xml.Serialization.XmlEnumAttribute("storage area w/breakaway walls")>  _
        storageareawbreakawaywalls

        <System.Xml.Serialization.XmlEnumAttribute("storage area, above ground")>  _
        storageareaaboveground

        <System.Xml.Serialization.XmlEnumAttribute("storage area, below ground")>  _
        storageareabelowground

        <System.Xml.Serialization.XmlEnumAttribute("swimming pool, outdoor attached")>  _
        swimmingpooloutdoorattached

        <System.Xml.Serialization.XmlEnumAttribute("three-quarter story")>  _
        threequarterstory

        ''' <summary>
        ''' tunnel is declared last and so holds the highest underlying value of this type.
        ''' </summary>
        tunnel
    End Enum

End Namespace
