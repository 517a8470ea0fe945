' Defines the construction type values exchanged as XML under this namespace. XmlSerializer writes
' each member as its XmlEnumAttribute text, or as its identifier where none is given, and refuses
' any other text. Several values repeat words from the architectural style and exterior lists, but
' they belong to separate types with their own casing and integer values.
Namespace Objects.ThirdParty.ProntoRequest

    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tCONSTRUCTIONTYPE

        ''' <summary>
        ''' The text here is A - frame with a lowercase f, unlike the A - Frame style value, so the
        ''' two strings are not interchangeable; Aframe is 0 and so is the value of an unassigned
        ''' field.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("A - frame")>  _
        Aframe

        <System.Xml.Serialization.XmlEnumAttribute("autoclaved aerated concrete")>  _
        autoclavedaeratedconcrete

        <System.Xml.Serialization.XmlEnumAttribute("foam form concrete")>  _
        foamformconcrete

        <System.Xml.Serialization.XmlEnumAttribute("framing, steel")>  _
        framingsteel

        <System.Xml.Serialization.XmlEnumAttribute("framing, wood")>  _
        framingwood

        <System.Xml.Serialization.XmlEnumAttribute("framing, wood with elevated slab")>  _
        framingwoodwithelevatedslab

        log

        <System.Xml.Serialization.XmlEnumAttribute("masonry, block")>  _
        masonryblock

        <System.Xml.Serialization.XmlEnumAttribute("masonry, brick")>  _
        masonrybrick

        <System.Xml.Serialization.XmlEnumAttribute("masonry, stone")>  _
        masonrystone

        <System.Xml.Serialization.XmlEnumAttribute("modular, wood frame")>  _
        modularwoodframe

        <System.Xml.Serialization.XmlEnumAttribute("poured concrete")>  _
        pouredconcrete

        <System.Xml.Serialization.XmlEnumAttribute("rammed earth")>  _
        rammedearth

        <System.Xml.Serialization.XmlEnumAttribute("soil cement")>  _
        soilcement

        ''' <summary>
        ''' stick and strawbale have no attribute, so their lowercase identifiers are the XML text.
        ''' </summary>
        stick

        strawbale

        <System.Xml.Serialization.XmlEnumAttribute("structural insulated panel")>  _
        structuralinsulatedpanel

        <System.Xml.Serialization.XmlEnumAttribute("stucco on frame")>  _
        stuccoonframe

        <System.Xml.Serialization.XmlEnumAttribute("stucco on masonry")>  _
        stuccoonmasonry

        ''' <summary>
        ''' The slash and ampersand stay in the text; the serializer escapes the ampersand when
        ''' writing XML.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("timber/post & beam")>  _
        timberpostbeam

        <System.Xml.Serialization.XmlEnumAttribute("veneer, brick")>  _
        veneerbrick

        <System.Xml.Serialization.XmlEnumAttribute("veneer, brick with wood frame")>  _
        veneerbrickwithwoodframe

        <System.Xml.Serialization.XmlEnumAttribute("veneer, stone")>  _
        veneerstone
    End Enum

End Namespace
