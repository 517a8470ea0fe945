Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' One row of the claims export as 125 string columns. Each backing field has two independent
    ''' names: the DataMember name is the XML element name on the wire, and the DataField name is
    ''' the database column. They differ only in case, "Field01" on the wire and "field01" for the
    ''' column. Renaming either one breaks only its own side, and the compiler does not catch it.
    ''' The DataContract namespace is part of every element name the serializer writes. Data written
    ''' under one namespace value cannot be read back under another, because the root element no
    ''' longer matches and DataContractSerializer throws a SerializationException. The Serializable
    ''' attribute lets BinaryFormatter handle the type as well. BinaryFormatter also runs the three
    ''' callbacks at the bottom of the class, but it ignores EmitDefaultValue, so under it a blank
    ''' field is written as Nothing instead of being left out. It still reads back as an empty
    ''' string.
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CorvelExportFileMSPRecord
        Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue False leaves a member out only when it holds Nothing, the default for
        ''' String. An empty or blank string is not the default, so without OnSerializingMethod it
        ''' would be written as an empty element. The explicit Name keeps the element name
        ''' independent of the private field name; without it the element would be called
        ''' "m_Field01". Each of these attribute pairs is copied for all 125 fields, and the wire
        ''' name and column number must stay equal for the same field.
        ''' </summary>
        <DataMember(Name:="Field01", EmitDefaultValue:=False)>
        <Attributes.DataField("field01")>
        Private m_Field01 As String

        ''' <summary>
        ''' The zero padding is what keeps the single-digit fields ahead of Field10 in the written
        ''' order. An unpadded name such as "Field2" would sort after "Field19", because the
        ''' serializer compares names character by character. "Field02" sorts before "Field10", so
        ''' Field01 to Field09 take the first nine positions among this class's members.
        ''' </summary>
        <DataMember(Name:="Field02", EmitDefaultValue:=False)>
        <Attributes.DataField("field02")>
        Private m_Field02 As String

        ''' <summary>
        ''' Field03 is written third. The wire name and the column name are plain string literals. A
        ''' case-sensitive search for "Field03" finds the wire name, the property and the setter
        ''' literal, but it misses the column "field03".
        ''' </summary>
        <DataMember(Name:="Field03", EmitDefaultValue:=False)>
        <Attributes.DataField("field03")>
        Private m_Field03 As String

        ''' <summary>
        ''' BinaryFormatter stores this value under the private field name m_Field04, not under
        ''' "Field04". Renaming the field therefore stops earlier BinaryFormatter data from filling
        ''' it. XML written by DataContractSerializer is unaffected by such a rename, because it
        ''' uses the Name given here.
        ''' </summary>
        <DataMember(Name:="Field04", EmitDefaultValue:=False)>
        <Attributes.DataField("field04")>
        Private m_Field04 As String

        ''' <summary>
        ''' XML element names are case-sensitive. An incoming element spelled "field05", to match
        ''' the column name, does not bind to this member. The field stays Nothing until
        ''' OnDeserializedMethod replaces it with an empty string.
        ''' </summary>
        <DataMember(Name:="Field05", EmitDefaultValue:=False)>
        <Attributes.DataField("field05")>
        Private m_Field05 As String

        ''' <summary>
        ''' Both attributes sit on the private field, not on the Field06 property.
        ''' DataContractSerializer therefore reads and writes this field directly and never calls
        ''' the property getter or setter, so it never calls SetFieldValue.
        ''' </summary>
        <DataMember(Name:="Field06", EmitDefaultValue:=False)>
        <Attributes.DataField("field06")>
        Private m_Field06 As String

        ''' <summary>
        ''' Both attributes of the pair are needed. Removing only the DataMember line leaves the
        ''' column name in place but takes Field07 out of the XML entirely. Removing only the
        ''' DataField line keeps the element on the wire but drops the column name attached to the
        ''' field.
        ''' </summary>
        <DataMember(Name:="Field07", EmitDefaultValue:=False)>
        <Attributes.DataField("field07")>
        Private m_Field07 As String

        ''' <summary>
        ''' Field08 is written eighth, directly before Field09. DataContractSerializer throws when
        ''' it builds the contract if two members share one DataMember Name. A pasted pair must
        ''' therefore have its Name edited before the type can be serialized at all.
        ''' </summary>
        <DataMember(Name:="Field08", EmitDefaultValue:=False)>
        <Attributes.DataField("field08")>
        Private m_Field08 As String

        ''' <summary>
        ''' Field09 is the last of the single-digit block. In the written order it is followed by
        ''' Field10 and then by Field100, not by Field11.
        ''' </summary>
        <DataMember(Name:="Field09", EmitDefaultValue:=False)>
        <Attributes.DataField("field09")>
        Private m_Field09 As String

        ''' <summary>
        ''' Names below 100 are zero-padded to two digits. A sender that writes "Field1" instead of
        ''' "Field01" matches no member, so that value is not read, the member stays Nothing, and
        ''' OnDeserializedMethod turns it into an empty string.
        ''' </summary>
        <DataMember(Name:="Field10", EmitDefaultValue:=False)>
        <Attributes.DataField("field10")>
        Private m_Field10 As String

        ''' <summary>
        ''' Field11 is written 21st, after Field100 to Field109, because "Field11" sorts after
        ''' "Field109" at the seventh character. The next member in order after Field11 is Field110,
        ''' not Field12.
        ''' </summary>
        <DataMember(Name:="Field11", EmitDefaultValue:=False)>
        <Attributes.DataField("field11")>
        Private m_Field11 As String

        ''' <summary>
        ''' Field12 is written 32nd, after Field110 to Field119 and before Field120 to Field125.
        ''' </summary>
        <DataMember(Name:="Field12", EmitDefaultValue:=False)>
        <Attributes.DataField("field12")>
        Private m_Field12 As String

        ''' <summary>
        ''' Field13 is written 39th. From here to Field99, a field's written position is its number
        ''' plus 26. For example, Field40 is 66th and Field99 is 125th, the last member this class
        ''' writes.
        ''' </summary>
        <DataMember(Name:="Field13", EmitDefaultValue:=False)>
        <Attributes.DataField("field13")>
        Private m_Field13 As String

        ''' <summary>
        ''' Field14 is written 40th. Each of the 125 members uses EmitDefaultValue False, so no
        ''' position in the XML is sure to hold an element. A consumer that counts elements instead
        ''' of matching names picks the wrong field whenever an earlier field was blank.
        ''' </summary>
        <DataMember(Name:="Field14", EmitDefaultValue:=False)>
        <Attributes.DataField("field14")>
        Private m_Field14 As String

        <DataMember(Name:="Field15", EmitDefaultValue:=False)>
        <Attributes.DataField("field15")>
        Private m_Field15 As String

        ''' <summary>
        ''' Field16 is written 42nd. Every element carries the contract namespace. An element named
        ''' Field16 in no namespace, or in a different one, does not bind to this member and is read
        ''' as absent.
        ''' </summary>
        <DataMember(Name:="Field16", EmitDefaultValue:=False)>
        <Attributes.DataField("field16")>
        Private m_Field16 As String

        <DataMember(Name:="Field17", EmitDefaultValue:=False)>
        <Attributes.DataField("field17")>
        Private m_Field17 As String

        ''' <summary>
        ''' Field18 is written 44th. The Name string is compared exactly. A stray space or a wrong
        ''' digit in a pasted attribute creates a separate member name that incoming data never
        ''' uses, so that field always reads back empty.
        ''' </summary>
        <DataMember(Name:="Field18", EmitDefaultValue:=False)>
        <Attributes.DataField("field18")>
        Private m_Field18 As String

        <DataMember(Name:="Field19", EmitDefaultValue:=False)>
        <Attributes.DataField("field19")>
        Private m_Field19 As String

        ''' <summary>
        ''' Field20 is written 46th. The XML writer escapes characters that XML reserves, such as
        ''' &lt; and &amp;, and the reader restores them. This class needs no handling of its own
        ''' for them.
        ''' </summary>
        <DataMember(Name:="Field20", EmitDefaultValue:=False)>
        <Attributes.DataField("field20")>
        Private m_Field20 As String

        <DataMember(Name:="Field21", EmitDefaultValue:=False)>
        <Attributes.DataField("field21")>
        Private m_Field21 As String

        <DataMember(Name:="Field22", EmitDefaultValue:=False)>
        <Attributes.DataField("field22")>
        Private m_Field22 As String

        ''' <summary>
        ''' Field23 is written 49th. DataContractSerializer never looks at the DataField value, and
        ''' nothing in this class checks that the wire name and the column name carry the same
        ''' number.
        ''' </summary>
        <DataMember(Name:="Field23", EmitDefaultValue:=False)>
        <Attributes.DataField("field23")>
        Private m_Field23 As String

        <DataMember(Name:="Field24", EmitDefaultValue:=False)>
        <Attributes.DataField("field24")>
        Private m_Field24 As String

        ''' <summary>
        ''' Field25 is written 51st. The member's type is String, so the content of the element is
        ''' taken as text. A number such as 42 comes back as the string "42", not as a numeric
        ''' value.
        ''' </summary>
        <DataMember(Name:="Field25", EmitDefaultValue:=False)>
        <Attributes.DataField("field25")>
        Private m_Field25 As String

        <DataMember(Name:="Field26", EmitDefaultValue:=False)>
        <Attributes.DataField("field26")>
        Private m_Field26 As String

        <DataMember(Name:="Field27", EmitDefaultValue:=False)>
        <Attributes.DataField("field27")>
        Private m_Field27 As String

        <DataMember(Name:="Field28", EmitDefaultValue:=False)>
        <Attributes.DataField("field28")>
        Private m_Field28 As String

        <DataMember(Name:="Field29", EmitDefaultValue:=False)>
        <Attributes.DataField("field29")>
        Private m_Field29 As String

        ''' <summary>
        ''' Field30 is written 56th. If this pair were removed, older XML that still holds a Field30
        ''' element would not be rejected. DataContractSerializer skips elements that match no
        ''' member of the contract.
        ''' </summary>
        <DataMember(Name:="Field30", EmitDefaultValue:=False)>
        <Attributes.DataField("field30")>
        Private m_Field30 As String

        <DataMember(Name:="Field31", EmitDefaultValue:=False)>
        <Attributes.DataField("field31")>
        Private m_Field31 As String

        <DataMember(Name:="Field32", EmitDefaultValue:=False)>
        <Attributes.DataField("field32")>
        Private m_Field32 As String

        <DataMember(Name:="Field33", EmitDefaultValue:=False)>
        <Attributes.DataField("field33")>
        Private m_Field33 As String

        <DataMember(Name:="Field34", EmitDefaultValue:=False)>
        <Attributes.DataField("field34")>
        Private m_Field34 As String

        ''' <summary>
        ''' Field35 is written 61st. IsRequired is left at its default of False. If it were True, a
        ''' blank Field35, which OnSerializingMethod turns into Nothing, would make the serializer
        ''' throw instead of leaving the element out.
        ''' </summary>
        <DataMember(Name:="Field35", EmitDefaultValue:=False)>
        <Attributes.DataField("field35")>
        Private m_Field35 As String

        <DataMember(Name:="Field36", EmitDefaultValue:=False)>
        <Attributes.DataField("field36")>
        Private m_Field36 As String

        <DataMember(Name:="Field37", EmitDefaultValue:=False)>
        <Attributes.DataField("field37")>
        Private m_Field37 As String

        <DataMember(Name:="Field38", EmitDefaultValue:=False)>
        <Attributes.DataField("field38")>
        Private m_Field38 As String

        <DataMember(Name:="Field39", EmitDefaultValue:=False)>
        <Attributes.DataField("field39")>
        Private m_Field39 As String

        ''' <summary>
        ''' Field40 is written 66th (40 plus 26). A blank value leaves out the whole element, not
        ''' just its text. The XML for a mostly empty row can therefore hold far fewer than 125
        ''' elements.
        ''' </summary>
        <DataMember(Name:="Field40", EmitDefaultValue:=False)>
        <Attributes.DataField("field40")>
        Private m_Field40 As String

        <DataMember(Name:="Field41", EmitDefaultValue:=False)>
        <Attributes.DataField("field41")>
        Private m_Field41 As String

        <DataMember(Name:="Field42", EmitDefaultValue:=False)>
        <Attributes.DataField("field42")>
        Private m_Field42 As String

        <DataMember(Name:="Field43", EmitDefaultValue:=False)>
        <Attributes.DataField("field43")>
        Private m_Field43 As String

        <DataMember(Name:="Field44", EmitDefaultValue:=False)>
        <Attributes.DataField("field44")>
        Private m_Field44 As String

        ''' <summary>
        ''' Field45 is written 71st. No code in this class reads one field to compute another. A
        ''' change to Field45 touches only its own element and its own column.
        ''' </summary>
        <DataMember(Name:="Field45", EmitDefaultValue:=False)>
        <Attributes.DataField("field45")>
        Private m_Field45 As String

        <DataMember(Name:="Field46", EmitDefaultValue:=False)>
        <Attributes.DataField("field46")>
        Private m_Field46 As String

        <DataMember(Name:="Field47", EmitDefaultValue:=False)>
        <Attributes.DataField("field47")>
        Private m_Field47 As String

        <DataMember(Name:="Field48", EmitDefaultValue:=False)>
        <Attributes.DataField("field48")>
        Private m_Field48 As String

        <DataMember(Name:="Field49", EmitDefaultValue:=False)>
        <Attributes.DataField("field49")>
        Private m_Field49 As String

        ''' <summary>
        ''' Field50 is written 76th. This private variable is the only storage for the value. The
        ''' property, the three callbacks and the serializer all read and write this same field on
        ''' one instance, so it is the state they share.
        ''' </summary>
        <DataMember(Name:="Field50", EmitDefaultValue:=False)>
        <Attributes.DataField("field50")>
        Private m_Field50 As String

        <DataMember(Name:="Field51", EmitDefaultValue:=False)>
        <Attributes.DataField("field51")>
        Private m_Field51 As String

        <DataMember(Name:="Field52", EmitDefaultValue:=False)>
        <Attributes.DataField("field52")>
        Private m_Field52 As String

        <DataMember(Name:="Field53", EmitDefaultValue:=False)>
        <Attributes.DataField("field53")>
        Private m_Field53 As String

        <DataMember(Name:="Field54", EmitDefaultValue:=False)>
        <Attributes.DataField("field54")>
        Private m_Field54 As String

        ''' <summary>
        ''' Field55 is written 81st. Data from another writer may send this element marked xsi:nil.
        ''' That reads as Nothing, which OnDeserializedMethod then turns into an empty string like
        ''' any absent field.
        ''' </summary>
        <DataMember(Name:="Field55", EmitDefaultValue:=False)>
        <Attributes.DataField("field55")>
        Private m_Field55 As String

        <DataMember(Name:="Field56", EmitDefaultValue:=False)>
        <Attributes.DataField("field56")>
        Private m_Field56 As String

        <DataMember(Name:="Field57", EmitDefaultValue:=False)>
        <Attributes.DataField("field57")>
        Private m_Field57 As String

        <DataMember(Name:="Field58", EmitDefaultValue:=False)>
        <Attributes.DataField("field58")>
        Private m_Field58 As String

        <DataMember(Name:="Field59", EmitDefaultValue:=False)>
        <Attributes.DataField("field59")>
        Private m_Field59 As String

        ''' <summary>
        ''' Field60 is written 86th. The column name field60 exists here only as attribute data. No
        ''' code in this class reads it, so it matters only where DataField attributes are
        ''' inspected.
        ''' </summary>
        <DataMember(Name:="Field60", EmitDefaultValue:=False)>
        <Attributes.DataField("field60")>
        Private m_Field60 As String

        <DataMember(Name:="Field61", EmitDefaultValue:=False)>
        <Attributes.DataField("field61")>
        Private m_Field61 As String

        <DataMember(Name:="Field62", EmitDefaultValue:=False)>
        <Attributes.DataField("field62")>
        Private m_Field62 As String

        <DataMember(Name:="Field63", EmitDefaultValue:=False)>
        <Attributes.DataField("field63")>
        Private m_Field63 As String

        <DataMember(Name:="Field64", EmitDefaultValue:=False)>
        <Attributes.DataField("field64")>
        Private m_Field64 As String

        ''' <summary>
        ''' Field65 is written 91st. EmitDefaultValue False leaves out only Nothing. A value of "0"
        ''' is not the default and is written like any other text.
        ''' </summary>
        <DataMember(Name:="Field65", EmitDefaultValue:=False)>
        <Attributes.DataField("field65")>
        Private m_Field65 As String

        <DataMember(Name:="Field66", EmitDefaultValue:=False)>
        <Attributes.DataField("field66")>
        Private m_Field66 As String

        <DataMember(Name:="Field67", EmitDefaultValue:=False)>
        <Attributes.DataField("field67")>
        Private m_Field67 As String

        <DataMember(Name:="Field68", EmitDefaultValue:=False)>
        <Attributes.DataField("field68")>
        Private m_Field68 As String

        <DataMember(Name:="Field69", EmitDefaultValue:=False)>
        <Attributes.DataField("field69")>
        Private m_Field69 As String

        ''' <summary>
        ''' Field70 is written 96th. The order of these declarations has no effect on the wire,
        ''' because the serializer sorts members by Name. Moving this pair elsewhere in the class
        ''' changes nothing in the XML.
        ''' </summary>
        <DataMember(Name:="Field70", EmitDefaultValue:=False)>
        <Attributes.DataField("field70")>
        Private m_Field70 As String

        <DataMember(Name:="Field71", EmitDefaultValue:=False)>
        <Attributes.DataField("field71")>
        Private m_Field71 As String

        <DataMember(Name:="Field72", EmitDefaultValue:=False)>
        <Attributes.DataField("field72")>
        Private m_Field72 As String

        <DataMember(Name:="Field73", EmitDefaultValue:=False)>
        <Attributes.DataField("field73")>
        Private m_Field73 As String

        <DataMember(Name:="Field74", EmitDefaultValue:=False)>
        <Attributes.DataField("field74")>
        Private m_Field74 As String

        ''' <summary>
        ''' Field75 is written 101st. The wire name also fixes the position: a Name such as
        ''' "Field075" would sort directly after "Field07" and before "Field08", far from its
        ''' numeric neighbours.
        ''' </summary>
        <DataMember(Name:="Field75", EmitDefaultValue:=False)>
        <Attributes.DataField("field75")>
        Private m_Field75 As String

        <DataMember(Name:="Field76", EmitDefaultValue:=False)>
        <Attributes.DataField("field76")>
        Private m_Field76 As String

        <DataMember(Name:="Field77", EmitDefaultValue:=False)>
        <Attributes.DataField("field77")>
        Private m_Field77 As String

        <DataMember(Name:="Field78", EmitDefaultValue:=False)>
        <Attributes.DataField("field78")>
        Private m_Field78 As String

        <DataMember(Name:="Field79", EmitDefaultValue:=False)>
        <Attributes.DataField("field79")>
        Private m_Field79 As String

        ''' <summary>
        ''' Field80 is written 106th. The field is private and the property is public. Code outside
        ''' the class reaches the value only through the property, while both serializers work on
        ''' the field itself.
        ''' </summary>
        <DataMember(Name:="Field80", EmitDefaultValue:=False)>
        <Attributes.DataField("field80")>
        Private m_Field80 As String

        <DataMember(Name:="Field81", EmitDefaultValue:=False)>
        <Attributes.DataField("field81")>
        Private m_Field81 As String

        <DataMember(Name:="Field82", EmitDefaultValue:=False)>
        <Attributes.DataField("field82")>
        Private m_Field82 As String

        <DataMember(Name:="Field83", EmitDefaultValue:=False)>
        <Attributes.DataField("field83")>
        Private m_Field83 As String

        <DataMember(Name:="Field84", EmitDefaultValue:=False)>
        <Attributes.DataField("field84")>
        Private m_Field84 As String

        ''' <summary>
        ''' Field85 is written 111th. BinaryFormatter does not use the DataMember Name, and neither
        ''' serializer uses the column name. Each of the three names on this member matters to a
        ''' different consumer.
        ''' </summary>
        <DataMember(Name:="Field85", EmitDefaultValue:=False)>
        <Attributes.DataField("field85")>
        Private m_Field85 As String

        <DataMember(Name:="Field86", EmitDefaultValue:=False)>
        <Attributes.DataField("field86")>
        Private m_Field86 As String

        <DataMember(Name:="Field87", EmitDefaultValue:=False)>
        <Attributes.DataField("field87")>
        Private m_Field87 As String

        <DataMember(Name:="Field88", EmitDefaultValue:=False)>
        <Attributes.DataField("field88")>
        Private m_Field88 As String

        <DataMember(Name:="Field89", EmitDefaultValue:=False)>
        <Attributes.DataField("field89")>
        Private m_Field89 As String

        ''' <summary>
        ''' Field90 is written 116th. With EmitDefaultValue True on this member alone, a blank
        ''' Field90 would not be dropped. It would be written as an empty element marked xsi:nil.
        ''' </summary>
        <DataMember(Name:="Field90", EmitDefaultValue:=False)>
        <Attributes.DataField("field90")>
        Private m_Field90 As String

        <DataMember(Name:="Field91", EmitDefaultValue:=False)>
        <Attributes.DataField("field91")>
        Private m_Field91 As String

        <DataMember(Name:="Field92", EmitDefaultValue:=False)>
        <Attributes.DataField("field92")>
        Private m_Field92 As String

        <DataMember(Name:="Field93", EmitDefaultValue:=False)>
        <Attributes.DataField("field93")>
        Private m_Field93 As String

        <DataMember(Name:="Field94", EmitDefaultValue:=False)>
        <Attributes.DataField("field94")>
        Private m_Field94 As String

        ''' <summary>
        ''' Field95 is written 121st. The three callbacks and the property refer to the private name
        ''' m_Field95. Renaming the field without updating those places stops the class from
        ''' compiling.
        ''' </summary>
        <DataMember(Name:="Field95", EmitDefaultValue:=False)>
        <Attributes.DataField("field95")>
        Private m_Field95 As String

        <DataMember(Name:="Field96", EmitDefaultValue:=False)>
        <Attributes.DataField("field96")>
        Private m_Field96 As String

        <DataMember(Name:="Field97", EmitDefaultValue:=False)>
        <Attributes.DataField("field97")>
        Private m_Field97 As String

        <DataMember(Name:="Field98", EmitDefaultValue:=False)>
        <Attributes.DataField("field98")>
        Private m_Field98 As String

        ''' <summary>
        ''' Field99 is written 125th and last among this class's members, even though Field100 to
        ''' Field125 are declared after it. Once a reader has passed Field99, it has finished with
        ''' this class's members.
        ''' </summary>
        <DataMember(Name:="Field99", EmitDefaultValue:=False)>
        <Attributes.DataField("field99")>
        Private m_Field99 As String

        ''' <summary>
        ''' From here on the names have three digits. No member sets an Order, so
        ''' DataContractSerializer writes and expects the members in ordinal name order, not numeric
        ''' order: Field09, Field10, Field100 to Field109, Field11, Field110 to Field119, Field12,
        ''' Field120 to Field125, Field13 and so on to Field99. It reads members in that same
        ''' sequence. An element that arrives after the reader has passed its position is skipped.
        ''' For example, XML written in numeric order puts Field11 right after Field10. The reader
        ''' then jumps past Field100 to Field109, and when Field100 appears after Field99 it is
        ''' ignored, so Field100 to Field125 all read back as empty strings.
        ''' </summary>
        <DataMember(Name:="Field100", EmitDefaultValue:=False)>
        <Attributes.DataField("field100")>
        Private m_Field100 As String

        ''' <summary>
        ''' Field101 is written 12th, right after Field100. The whole run Field100 to Field109 sits
        ''' between Field10 and Field11 on the wire.
        ''' </summary>
        <DataMember(Name:="Field101", EmitDefaultValue:=False)>
        <Attributes.DataField("field101")>
        Private m_Field101 As String

        <DataMember(Name:="Field102", EmitDefaultValue:=False)>
        <Attributes.DataField("field102")>
        Private m_Field102 As String

        <DataMember(Name:="Field103", EmitDefaultValue:=False)>
        <Attributes.DataField("field103")>
        Private m_Field103 As String

        <DataMember(Name:="Field104", EmitDefaultValue:=False)>
        <Attributes.DataField("field104")>
        Private m_Field104 As String

        <DataMember(Name:="Field105", EmitDefaultValue:=False)>
        <Attributes.DataField("field105")>
        Private m_Field105 As String

        ''' <summary>
        ''' Within one run that shares a prefix, numeric order and name order agree. Field106 is
        ''' written 17th, after Field105 and before Field107.
        ''' </summary>
        <DataMember(Name:="Field106", EmitDefaultValue:=False)>
        <Attributes.DataField("field106")>
        Private m_Field106 As String

        <DataMember(Name:="Field107", EmitDefaultValue:=False)>
        <Attributes.DataField("field107")>
        Private m_Field107 As String

        <DataMember(Name:="Field108", EmitDefaultValue:=False)>
        <Attributes.DataField("field108")>
        Private m_Field108 As String

        ''' <summary>
        ''' Field109 is written 20th, the last of the Field10x run. Field11 follows at position 21.
        ''' </summary>
        <DataMember(Name:="Field109", EmitDefaultValue:=False)>
        <Attributes.DataField("field109")>
        Private m_Field109 As String

        ''' <summary>
        ''' Field110 is written 22nd, directly after Field11. The run Field110 to Field119 fills
        ''' positions 22 to 31.
        ''' </summary>
        <DataMember(Name:="Field110", EmitDefaultValue:=False)>
        <Attributes.DataField("field110")>
        Private m_Field110 As String

        <DataMember(Name:="Field111", EmitDefaultValue:=False)>
        <Attributes.DataField("field111")>
        Private m_Field111 As String

        <DataMember(Name:="Field112", EmitDefaultValue:=False)>
        <Attributes.DataField("field112")>
        Private m_Field112 As String

        <DataMember(Name:="Field113", EmitDefaultValue:=False)>
        <Attributes.DataField("field113")>
        Private m_Field113 As String

        <DataMember(Name:="Field114", EmitDefaultValue:=False)>
        <Attributes.DataField("field114")>
        Private m_Field114 As String

        <DataMember(Name:="Field115", EmitDefaultValue:=False)>
        <Attributes.DataField("field115")>
        Private m_Field115 As String

        <DataMember(Name:="Field116", EmitDefaultValue:=False)>
        <Attributes.DataField("field116")>
        Private m_Field116 As String

        <DataMember(Name:="Field117", EmitDefaultValue:=False)>
        <Attributes.DataField("field117")>
        Private m_Field117 As String

        <DataMember(Name:="Field118", EmitDefaultValue:=False)>
        <Attributes.DataField("field118")>
        Private m_Field118 As String

        ''' <summary>
        ''' Field119 is written 31st. Field12 follows it at position 32.
        ''' </summary>
        <DataMember(Name:="Field119", EmitDefaultValue:=False)>
        <Attributes.DataField("field119")>
        Private m_Field119 As String

        ''' <summary>
        ''' Field120 is written 33rd. The run Field120 to Field125 fills positions 33 to 38, after
        ''' Field12 and before Field13.
        ''' </summary>
        <DataMember(Name:="Field120", EmitDefaultValue:=False)>
        <Attributes.DataField("field120")>
        Private m_Field120 As String

        <DataMember(Name:="Field121", EmitDefaultValue:=False)>
        <Attributes.DataField("field121")>
        Private m_Field121 As String

        <DataMember(Name:="Field122", EmitDefaultValue:=False)>
        <Attributes.DataField("field122")>
        Private m_Field122 As String

        <DataMember(Name:="Field123", EmitDefaultValue:=False)>
        <Attributes.DataField("field123")>
        Private m_Field123 As String

        ''' <summary>
        ''' Field124 is written 37th. A new member named "Field126" would sort between Field125 and
        ''' Field13 and be written 39th. Field13 to Field99 would each move one place later, so
        ''' Field99 would become 126th.
        ''' </summary>
        <DataMember(Name:="Field124", EmitDefaultValue:=False)>
        <Attributes.DataField("field124")>
        Private m_Field124 As String

        ''' <summary>
        ''' Field125 is the last member. A new field needs its own DataMember and DataField pair, a
        ''' property, and one line in each of the three callbacks at the end of the class.
        ''' </summary>
        <DataMember(Name:="Field125", EmitDefaultValue:=False)>
        <Attributes.DataField("field125")>
        Private m_Field125 As String

        ''' <summary>
        ''' Every property follows the same shape: the getter returns the backing field exactly as
        ''' stored, and the setter passes the value through SetFieldValue. Nothing in this class
        ''' gives the backing fields a starting value, so a property read before any assignment or
        ''' serialization returns whatever the field holds at that point.
        ''' </summary>
        Public Property Field01 As String
            Get
                Return m_Field01
            End Get
            Set(ByVal value As String)
                ' The third argument is this property's own name as a literal. The compiler does
                ' not check that the literal matches the property it sits in, so a setter copied
                ' from a neighbour must have both the field and the name edited, or it will report
                ' the wrong field.
                SetFieldValue(m_Field01, value, "Field01", True)
            End Set
        End Property

        Public Property Field02 As String
            Get
                ' The getter returns the reference stored in m_Field02 with no copy, trim or null
                ' check. .NET strings are immutable, so a caller cannot change the stored value
                ' through the returned string.
                Return m_Field02
            End Get
            Set(ByVal value As String)
                ' Every setter in this class passes True as the fourth argument. The value is
                ' handed on exactly as received, with no trimming and no test for Nothing in the
                ' setter itself.
                SetFieldValue(m_Field02, value, "Field02", True)
            End Set
        End Property

        Public Property Field03 As String
            Get
                ' Right after deserialization this getter never returns Nothing, because
                ' OnDeserializedMethod has filled every absent field with an empty string.
                Return m_Field03
            End Get
            Set(ByVal value As String)
                ' Nothing in this class stops a caller from assigning Nothing here. The next
                ' serialization leaves the field out of the XML, and OnSerializedMethod then
                ' leaves it holding an empty string.
                SetFieldValue(m_Field03, value, "Field03", True)
            End Set
        End Property

        Public Property Field04 As String
            Get
                Return m_Field04
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field04, value, "Field04", True)
            End Set
        End Property

        Public Property Field05 As String
            Get
                Return m_Field05
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field05, value, "Field05", True)
            End Set
        End Property

        Public Property Field06 As String
            Get
                Return m_Field06
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field06, value, "Field06", True)
            End Set
        End Property

        Public Property Field07 As String
            Get
                Return m_Field07
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field07, value, "Field07", True)
            End Set
        End Property

        Public Property Field08 As String
            Get
                Return m_Field08
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field08, value, "Field08", True)
            End Set
        End Property

        Public Property Field09 As String
            Get
                Return m_Field09
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field09, value, "Field09", True)
            End Set
        End Property

        Public Property Field10 As String
            Get
                ' The getter has no side effects and never calls SetFieldValue. Reading every
                ' property of an instance leaves the instance unchanged.
                Return m_Field10
            End Get
            Set(ByVal value As String)
                ' The literal "Field10" matches the property name and the DataMember name. It does
                ' not match the column "field10", which differs in case.
                SetFieldValue(m_Field10, value, "Field10", True)
            End Set
        End Property

        Public Property Field11 As String
            Get
                Return m_Field11
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field11, value, "Field11", True)
            End Set
        End Property

        Public Property Field12 As String
            Get
                Return m_Field12
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field12, value, "Field12", True)
            End Set
        End Property

        Public Property Field13 As String
            Get
                Return m_Field13
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field13, value, "Field13", True)
            End Set
        End Property

        Public Property Field14 As String
            Get
                Return m_Field14
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field14, value, "Field14", True)
            End Set
        End Property

        Public Property Field15 As String
            Get
                Return m_Field15
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field15, value, "Field15", True)
            End Set
        End Property

        Public Property Field16 As String
            Get
                Return m_Field16
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field16, value, "Field16", True)
            End Set
        End Property

        Public Property Field17 As String
            Get
                Return m_Field17
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field17, value, "Field17", True)
            End Set
        End Property

        Public Property Field18 As String
            Get
                Return m_Field18
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field18, value, "Field18", True)
            End Set
        End Property

        Public Property Field19 As String
            Get
                Return m_Field19
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field19, value, "Field19", True)
            End Set
        End Property

        Public Property Field20 As String
            Get
                ' The getter does no trimming. A value with leading or trailing spaces is returned
                ' with them, exactly as the backing field holds it.
                Return m_Field20
            End Get
            Set(ByVal value As String)
                ' Deserialization fills m_Field20 directly, under both serializers, without
                ' passing through this setter. Whatever SetFieldValue does for a change is not
                ' done for values that arrive in serialized data.
                SetFieldValue(m_Field20, value, "Field20", True)
            End Set
        End Property

        Public Property Field21 As String
            Get
                Return m_Field21
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field21, value, "Field21", True)
            End Set
        End Property

        Public Property Field22 As String
            Get
                Return m_Field22
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field22, value, "Field22", True)
            End Set
        End Property

        Public Property Field23 As String
            Get
                Return m_Field23
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field23, value, "Field23", True)
            End Set
        End Property

        Public Property Field24 As String
            Get
                Return m_Field24
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field24, value, "Field24", True)
            End Set
        End Property

        Public Property Field25 As String
            Get
                Return m_Field25
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field25, value, "Field25", True)
            End Set
        End Property

        Public Property Field26 As String
            Get
                Return m_Field26
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field26, value, "Field26", True)
            End Set
        End Property

        Public Property Field27 As String
            Get
                Return m_Field27
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field27, value, "Field27", True)
            End Set
        End Property

        Public Property Field28 As String
            Get
                Return m_Field28
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field28, value, "Field28", True)
            End Set
        End Property

        Public Property Field29 As String
            Get
                Return m_Field29
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field29, value, "Field29", True)
            End Set
        End Property

        Public Property Field30 As String
            Get
                ' On an instance that has not been through any serialization callback, this can be
                ' Nothing or an empty string for a field with no content. String.IsNullOrEmpty
                ' treats both the same way.
                Return m_Field30
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field30, value, "Field30", True)
            End Set
        End Property

        Public Property Field31 As String
            Get
                Return m_Field31
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field31, value, "Field31", True)
            End Set
        End Property

        Public Property Field32 As String
            Get
                Return m_Field32
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field32, value, "Field32", True)
            End Set
        End Property

        Public Property Field33 As String
            Get
                Return m_Field33
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field33, value, "Field33", True)
            End Set
        End Property

        Public Property Field34 As String
            Get
                Return m_Field34
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field34, value, "Field34", True)
            End Set
        End Property

        Public Property Field35 As String
            Get
                Return m_Field35
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field35, value, "Field35", True)
            End Set
        End Property

        Public Property Field36 As String
            Get
                Return m_Field36
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field36, value, "Field36", True)
            End Set
        End Property

        Public Property Field37 As String
            Get
                Return m_Field37
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field37, value, "Field37", True)
            End Set
        End Property

        Public Property Field38 As String
            Get
                Return m_Field38
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field38, value, "Field38", True)
            End Set
        End Property

        Public Property Field39 As String
            Get
                Return m_Field39
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field39, value, "Field39", True)
            End Set
        End Property

        Public Property Field40 As String
            Get
                ' VB's = operator treats Nothing and "" as equal for strings. A test such as
                ' Field40 = "" is True whether or not a callback has run, while Is Nothing tells
                ' the two states apart.
                Return m_Field40
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field40, value, "Field40", True)
            End Set
        End Property

        Public Property Field41 As String
            Get
                Return m_Field41
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field41, value, "Field41", True)
            End Set
        End Property

        Public Property Field42 As String
            Get
                Return m_Field42
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field42, value, "Field42", True)
            End Set
        End Property

        Public Property Field43 As String
            Get
                Return m_Field43
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field43, value, "Field43", True)
            End Set
        End Property

        Public Property Field44 As String
            Get
                Return m_Field44
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field44, value, "Field44", True)
            End Set
        End Property

        Public Property Field45 As String
            Get
                Return m_Field45
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field45, value, "Field45", True)
            End Set
        End Property

        Public Property Field46 As String
            Get
                Return m_Field46
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field46, value, "Field46", True)
            End Set
        End Property

        Public Property Field47 As String
            Get
                Return m_Field47
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field47, value, "Field47", True)
            End Set
        End Property

        Public Property Field48 As String
            Get
                Return m_Field48
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field48, value, "Field48", True)
            End Set
        End Property

        Public Property Field49 As String
            Get
                Return m_Field49
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field49, value, "Field49", True)
            End Set
        End Property

        Public Property Field50 As String
            Get
                Return m_Field50
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field50, value, "Field50", True)
            End Set
        End Property

        Public Property Field51 As String
            Get
                Return m_Field51
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field51, value, "Field51", True)
            End Set
        End Property

        Public Property Field52 As String
            Get
                Return m_Field52
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field52, value, "Field52", True)
            End Set
        End Property

        Public Property Field53 As String
            Get
                Return m_Field53
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field53, value, "Field53", True)
            End Set
        End Property

        Public Property Field54 As String
            Get
                Return m_Field54
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field54, value, "Field54", True)
            End Set
        End Property

        Public Property Field55 As String
            Get
                Return m_Field55
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field55, value, "Field55", True)
            End Set
        End Property

        Public Property Field56 As String
            Get
                Return m_Field56
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field56, value, "Field56", True)
            End Set
        End Property

        Public Property Field57 As String
            Get
                Return m_Field57
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field57, value, "Field57", True)
            End Set
        End Property

        Public Property Field58 As String
            Get
                Return m_Field58
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field58, value, "Field58", True)
            End Set
        End Property

        Public Property Field59 As String
            Get
                Return m_Field59
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field59, value, "Field59", True)
            End Set
        End Property

        Public Property Field60 As String
            Get
                ' Reads and writes of a string reference are atomic in .NET. A read that overlaps
                ' a write sees either the old string or the new one, never a mixture.
                Return m_Field60
            End Get
            Set(ByVal value As String)
                ' This setter does not compare the old and new values itself. Assigning the same
                ' value twice passes it to SetFieldValue twice.
                SetFieldValue(m_Field60, value, "Field60", True)
            End Set
        End Property

        Public Property Field61 As String
            Get
                Return m_Field61
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field61, value, "Field61", True)
            End Set
        End Property

        Public Property Field62 As String
            Get
                Return m_Field62
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field62, value, "Field62", True)
            End Set
        End Property

        Public Property Field63 As String
            Get
                Return m_Field63
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field63, value, "Field63", True)
            End Set
        End Property

        Public Property Field64 As String
            Get
                Return m_Field64
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field64, value, "Field64", True)
            End Set
        End Property

        Public Property Field65 As String
            Get
                Return m_Field65
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field65, value, "Field65", True)
            End Set
        End Property

        Public Property Field66 As String
            Get
                Return m_Field66
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field66, value, "Field66", True)
            End Set
        End Property

        Public Property Field67 As String
            Get
                Return m_Field67
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field67, value, "Field67", True)
            End Set
        End Property

        Public Property Field68 As String
            Get
                Return m_Field68
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field68, value, "Field68", True)
            End Set
        End Property

        Public Property Field69 As String
            Get
                Return m_Field69
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field69, value, "Field69", True)
            End Set
        End Property

        Public Property Field70 As String
            Get
                ' This class has no indexer or loop over its fields. Code that needs all 125
                ' values must read each property by name.
                Return m_Field70
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field70, value, "Field70", True)
            End Set
        End Property

        Public Property Field71 As String
            Get
                Return m_Field71
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field71, value, "Field71", True)
            End Set
        End Property

        Public Property Field72 As String
            Get
                Return m_Field72
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field72, value, "Field72", True)
            End Set
        End Property

        Public Property Field73 As String
            Get
                Return m_Field73
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field73, value, "Field73", True)
            End Set
        End Property

        Public Property Field74 As String
            Get
                Return m_Field74
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field74, value, "Field74", True)
            End Set
        End Property

        Public Property Field75 As String
            Get
                Return m_Field75
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field75, value, "Field75", True)
            End Set
        End Property

        Public Property Field76 As String
            Get
                Return m_Field76
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field76, value, "Field76", True)
            End Set
        End Property

        Public Property Field77 As String
            Get
                Return m_Field77
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field77, value, "Field77", True)
            End Set
        End Property

        Public Property Field78 As String
            Get
                Return m_Field78
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field78, value, "Field78", True)
            End Set
        End Property

        Public Property Field79 As String
            Get
                Return m_Field79
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field79, value, "Field79", True)
            End Set
        End Property

        Public Property Field80 As String
            Get
                Return m_Field80
            End Get
            Set(ByVal value As String)
                ' This setter checks neither the length nor the content of the value before
                ' handing it to SetFieldValue.
                SetFieldValue(m_Field80, value, "Field80", True)
            End Set
        End Property

        Public Property Field81 As String
            Get
                Return m_Field81
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field81, value, "Field81", True)
            End Set
        End Property

        Public Property Field82 As String
            Get
                Return m_Field82
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field82, value, "Field82", True)
            End Set
        End Property

        Public Property Field83 As String
            Get
                Return m_Field83
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field83, value, "Field83", True)
            End Set
        End Property

        Public Property Field84 As String
            Get
                Return m_Field84
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field84, value, "Field84", True)
            End Set
        End Property

        Public Property Field85 As String
            Get
                Return m_Field85
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field85, value, "Field85", True)
            End Set
        End Property

        Public Property Field86 As String
            Get
                Return m_Field86
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field86, value, "Field86", True)
            End Set
        End Property

        Public Property Field87 As String
            Get
                Return m_Field87
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field87, value, "Field87", True)
            End Set
        End Property

        Public Property Field88 As String
            Get
                Return m_Field88
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field88, value, "Field88", True)
            End Set
        End Property

        Public Property Field89 As String
            Get
                Return m_Field89
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field89, value, "Field89", True)
            End Set
        End Property

        Public Property Field90 As String
            Get
                Return m_Field90
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field90, value, "Field90", True)
            End Set
        End Property

        Public Property Field91 As String
            Get
                Return m_Field91
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field91, value, "Field91", True)
            End Set
        End Property

        Public Property Field92 As String
            Get
                Return m_Field92
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field92, value, "Field92", True)
            End Set
        End Property

        Public Property Field93 As String
            Get
                Return m_Field93
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field93, value, "Field93", True)
            End Set
        End Property

        Public Property Field94 As String
            Get
                Return m_Field94
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field94, value, "Field94", True)
            End Set
        End Property

        Public Property Field95 As String
            Get
                Return m_Field95
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field95, value, "Field95", True)
            End Set
        End Property

        Public Property Field96 As String
            Get
                Return m_Field96
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field96, value, "Field96", True)
            End Set
        End Property

        Public Property Field97 As String
            Get
                Return m_Field97
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field97, value, "Field97", True)
            End Set
        End Property

        Public Property Field98 As String
            Get
                Return m_Field98
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field98, value, "Field98", True)
            End Set
        End Property

        Public Property Field99 As String
            Get
                Return m_Field99
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field99, value, "Field99", True)
            End Set
        End Property

        ''' <summary>
        ''' The name literal for three-digit fields has no padding, "Field100", matching the
        ''' DataMember name.
        ''' </summary>
        Public Property Field100 As String
            Get
                ' After XML that sent Field100 out of the expected order, this getter returns an
                ' empty string. Nothing in the returned value shows that data was skipped.
                Return m_Field100
            End Get
            Set(ByVal value As String)
                ' A value set here goes out as the element Field100, 11th in written order, right
                ' after Field10.
                SetFieldValue(m_Field100, value, "Field100", True)
            End Set
        End Property

        Public Property Field101 As String
            Get
                Return m_Field101
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field101, value, "Field101", True)
            End Set
        End Property

        Public Property Field102 As String
            Get
                Return m_Field102
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field102, value, "Field102", True)
            End Set
        End Property

        Public Property Field103 As String
            Get
                Return m_Field103
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field103, value, "Field103", True)
            End Set
        End Property

        Public Property Field104 As String
            Get
                Return m_Field104
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field104, value, "Field104", True)
            End Set
        End Property

        Public Property Field105 As String
            Get
                Return m_Field105
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field105, value, "Field105", True)
            End Set
        End Property

        Public Property Field106 As String
            Get
                Return m_Field106
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field106, value, "Field106", True)
            End Set
        End Property

        Public Property Field107 As String
            Get
                Return m_Field107
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field107, value, "Field107", True)
            End Set
        End Property

        Public Property Field108 As String
            Get
                Return m_Field108
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field108, value, "Field108", True)
            End Set
        End Property

        Public Property Field109 As String
            Get
                Return m_Field109
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field109, value, "Field109", True)
            End Set
        End Property

        Public Property Field110 As String
            Get
                ' Field110 is written 22nd on the wire, but that position has no effect here. The
                ' getter behaves exactly like Field10's.
                Return m_Field110
            End Get
            Set(ByVal value As String)
                ' A value set here is written as the element Field110, 22nd in written order, and
                ' its column name is field110.
                SetFieldValue(m_Field110, value, "Field110", True)
            End Set
        End Property

        Public Property Field111 As String
            Get
                Return m_Field111
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field111, value, "Field111", True)
            End Set
        End Property

        Public Property Field112 As String
            Get
                Return m_Field112
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field112, value, "Field112", True)
            End Set
        End Property

        Public Property Field113 As String
            Get
                Return m_Field113
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field113, value, "Field113", True)
            End Set
        End Property

        Public Property Field114 As String
            Get
                Return m_Field114
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field114, value, "Field114", True)
            End Set
        End Property

        Public Property Field115 As String
            Get
                Return m_Field115
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field115, value, "Field115", True)
            End Set
        End Property

        Public Property Field116 As String
            Get
                Return m_Field116
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field116, value, "Field116", True)
            End Set
        End Property

        Public Property Field117 As String
            Get
                Return m_Field117
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field117, value, "Field117", True)
            End Set
        End Property

        Public Property Field118 As String
            Get
                Return m_Field118
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field118, value, "Field118", True)
            End Set
        End Property

        Public Property Field119 As String
            Get
                Return m_Field119
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field119, value, "Field119", True)
            End Set
        End Property

        Public Property Field120 As String
            Get
                Return m_Field120
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field120, value, "Field120", True)
            End Set
        End Property

        Public Property Field121 As String
            Get
                Return m_Field121
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field121, value, "Field121", True)
            End Set
        End Property

        Public Property Field122 As String
            Get
                Return m_Field122
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field122, value, "Field122", True)
            End Set
        End Property

        Public Property Field123 As String
            Get
                Return m_Field123
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field123, value, "Field123", True)
            End Set
        End Property

        Public Property Field124 As String
            Get
                Return m_Field124
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field124, value, "Field124", True)
            End Set
        End Property

        Public Property Field125 As String
            Get
                ' Field125 is the last member declared, but none of the callbacks or accessors
                ' treats it differently from the others.
                Return m_Field125
            End Get
            Set(ByVal value As String)
                ' Field125 is written 38th, between Field124 and Field13. Being last in the source
                ' does not make it last on the wire.
                SetFieldValue(m_Field125, value, "Field125", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs once per serialization, before any member is written. It is the only step that
        ''' keeps blank values out of the XML. Every field that String.IsNullOrWhiteSpace accepts is
        ''' set to Nothing so EmitDefaultValue drops it: Nothing, an empty string, spaces, tabs and
        ''' line breaks. A value with any other character is written unchanged with its spaces, so "
        ''' 7 " stays " 7 ". Because this changes the live instance, the public properties return
        ''' Nothing until OnSerializedMethod runs. The instance must not be read or serialized from
        ''' another thread in that window. If the serializer throws after this runs,
        ''' OnSerializedMethod is not called and the blanked fields stay Nothing. Whitespace is not
        ''' kept: Field05 = "   " is left out of the XML and reads "" on this instance afterwards.
        ''' The serialization callbacks must each be a Sub taking one StreamingContext, and a type
        ''' may carry each callback attribute on only one method.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            'DO NOT DELETE OR CHANGE
            If String.IsNullOrWhiteSpace(m_Field01) Then m_Field01 = Nothing
            ' Each line assigns the backing field directly, not the property, so SetFieldValue is
            ' not called for these changes.
            If String.IsNullOrWhiteSpace(m_Field02) Then m_Field02 = Nothing
            ' Example: m_Field03 holds only a tab. IsNullOrWhiteSpace returns True, the field
            ' becomes Nothing, and no Field03 element is written.
            If String.IsNullOrWhiteSpace(m_Field03) Then m_Field03 = Nothing
            ' Example: m_Field04 holds "0". That is not whitespace, so the value is kept and
            ' written as the element Field04 with text 0.
            If String.IsNullOrWhiteSpace(m_Field04) Then m_Field04 = Nothing
            ' The context argument is never read. It is there only because a serialization
            ' callback must take one StreamingContext.
            If String.IsNullOrWhiteSpace(m_Field05) Then m_Field05 = Nothing
            ' A non-breaking space (U+00A0) counts as whitespace for String.IsNullOrWhiteSpace. A
            ' field holding only such spaces is dropped just like one holding ordinary spaces.
            If String.IsNullOrWhiteSpace(m_Field06) Then m_Field06 = Nothing
            ' Example: a field holding only vbCrLf is whitespace and becomes Nothing. "A" followed
            ' by vbCrLf has a non-whitespace character, so it is kept with its line break.
            If String.IsNullOrWhiteSpace(m_Field07) Then m_Field07 = Nothing
            If String.IsNullOrWhiteSpace(m_Field08) Then m_Field08 = Nothing
            ' Each line tests and changes only its own field, so the order of these lines does not
            ' affect the result. They follow the numbering, not the written order.
            If String.IsNullOrWhiteSpace(m_Field09) Then m_Field09 = Nothing
            ' A field that is already Nothing passes the test and is set to Nothing again, which
            ' leaves it as it was.
            If String.IsNullOrWhiteSpace(m_Field10) Then m_Field10 = Nothing
            If String.IsNullOrWhiteSpace(m_Field11) Then m_Field11 = Nothing
            If String.IsNullOrWhiteSpace(m_Field12) Then m_Field12 = Nothing
            ' A zero-width space (U+200B) is a format character, not whitespace. A field holding
            ' only that character is kept and written.
            If String.IsNullOrWhiteSpace(m_Field13) Then m_Field13 = Nothing
            If String.IsNullOrWhiteSpace(m_Field14) Then m_Field14 = Nothing
            If String.IsNullOrWhiteSpace(m_Field15) Then m_Field15 = Nothing
            If String.IsNullOrWhiteSpace(m_Field16) Then m_Field16 = Nothing
            If String.IsNullOrWhiteSpace(m_Field17) Then m_Field17 = Nothing
            If String.IsNullOrWhiteSpace(m_Field18) Then m_Field18 = Nothing
            If String.IsNullOrWhiteSpace(m_Field19) Then m_Field19 = Nothing
            If String.IsNullOrWhiteSpace(m_Field20) Then m_Field20 = Nothing
            If String.IsNullOrWhiteSpace(m_Field21) Then m_Field21 = Nothing
            If String.IsNullOrWhiteSpace(m_Field22) Then m_Field22 = Nothing
            If String.IsNullOrWhiteSpace(m_Field23) Then m_Field23 = Nothing
            If String.IsNullOrWhiteSpace(m_Field24) Then m_Field24 = Nothing
            If String.IsNullOrWhiteSpace(m_Field25) Then m_Field25 = Nothing
            If String.IsNullOrWhiteSpace(m_Field26) Then m_Field26 = Nothing
            If String.IsNullOrWhiteSpace(m_Field27) Then m_Field27 = Nothing
            If String.IsNullOrWhiteSpace(m_Field28) Then m_Field28 = Nothing
            If String.IsNullOrWhiteSpace(m_Field29) Then m_Field29 = Nothing
            ' Example: m_Field30 holds "  x  ". Because of the x it is not blank, so all five
            ' characters are written.
            If String.IsNullOrWhiteSpace(m_Field30) Then m_Field30 = Nothing
            If String.IsNullOrWhiteSpace(m_Field31) Then m_Field31 = Nothing
            If String.IsNullOrWhiteSpace(m_Field32) Then m_Field32 = Nothing
            If String.IsNullOrWhiteSpace(m_Field33) Then m_Field33 = Nothing
            If String.IsNullOrWhiteSpace(m_Field34) Then m_Field34 = Nothing
            If String.IsNullOrWhiteSpace(m_Field35) Then m_Field35 = Nothing
            If String.IsNullOrWhiteSpace(m_Field36) Then m_Field36 = Nothing
            If String.IsNullOrWhiteSpace(m_Field37) Then m_Field37 = Nothing
            If String.IsNullOrWhiteSpace(m_Field38) Then m_Field38 = Nothing
            If String.IsNullOrWhiteSpace(m_Field39) Then m_Field39 = Nothing
            ' Example: m_Field40 holds "ABC". It passes through untouched and is written 66th
            ' among this class's members.
            If String.IsNullOrWhiteSpace(m_Field40) Then m_Field40 = Nothing
            If String.IsNullOrWhiteSpace(m_Field41) Then m_Field41 = Nothing
            If String.IsNullOrWhiteSpace(m_Field42) Then m_Field42 = Nothing
            If String.IsNullOrWhiteSpace(m_Field43) Then m_Field43 = Nothing
            If String.IsNullOrWhiteSpace(m_Field44) Then m_Field44 = Nothing
            If String.IsNullOrWhiteSpace(m_Field45) Then m_Field45 = Nothing
            If String.IsNullOrWhiteSpace(m_Field46) Then m_Field46 = Nothing
            If String.IsNullOrWhiteSpace(m_Field47) Then m_Field47 = Nothing
            If String.IsNullOrWhiteSpace(m_Field48) Then m_Field48 = Nothing
            If String.IsNullOrWhiteSpace(m_Field49) Then m_Field49 = Nothing
            ' Running this method twice in a row gives the same result as running it once. A field
            ' it set to Nothing passes the test again and simply stays Nothing.
            If String.IsNullOrWhiteSpace(m_Field50) Then m_Field50 = Nothing
            If String.IsNullOrWhiteSpace(m_Field51) Then m_Field51 = Nothing
            If String.IsNullOrWhiteSpace(m_Field52) Then m_Field52 = Nothing
            If String.IsNullOrWhiteSpace(m_Field53) Then m_Field53 = Nothing
            If String.IsNullOrWhiteSpace(m_Field54) Then m_Field54 = Nothing
            If String.IsNullOrWhiteSpace(m_Field55) Then m_Field55 = Nothing
            If String.IsNullOrWhiteSpace(m_Field56) Then m_Field56 = Nothing
            If String.IsNullOrWhiteSpace(m_Field57) Then m_Field57 = Nothing
            If String.IsNullOrWhiteSpace(m_Field58) Then m_Field58 = Nothing
            If String.IsNullOrWhiteSpace(m_Field59) Then m_Field59 = Nothing
            ' Any single character other than whitespace, anywhere in the value, keeps the whole
            ' value. For example, "     .     " is written with all its spaces.
            If String.IsNullOrWhiteSpace(m_Field60) Then m_Field60 = Nothing
            If String.IsNullOrWhiteSpace(m_Field61) Then m_Field61 = Nothing
            If String.IsNullOrWhiteSpace(m_Field62) Then m_Field62 = Nothing
            If String.IsNullOrWhiteSpace(m_Field63) Then m_Field63 = Nothing
            If String.IsNullOrWhiteSpace(m_Field64) Then m_Field64 = Nothing
            If String.IsNullOrWhiteSpace(m_Field65) Then m_Field65 = Nothing
            If String.IsNullOrWhiteSpace(m_Field66) Then m_Field66 = Nothing
            If String.IsNullOrWhiteSpace(m_Field67) Then m_Field67 = Nothing
            If String.IsNullOrWhiteSpace(m_Field68) Then m_Field68 = Nothing
            If String.IsNullOrWhiteSpace(m_Field69) Then m_Field69 = Nothing
            If String.IsNullOrWhiteSpace(m_Field70) Then m_Field70 = Nothing
            If String.IsNullOrWhiteSpace(m_Field71) Then m_Field71 = Nothing
            If String.IsNullOrWhiteSpace(m_Field72) Then m_Field72 = Nothing
            If String.IsNullOrWhiteSpace(m_Field73) Then m_Field73 = Nothing
            If String.IsNullOrWhiteSpace(m_Field74) Then m_Field74 = Nothing
            If String.IsNullOrWhiteSpace(m_Field75) Then m_Field75 = Nothing
            If String.IsNullOrWhiteSpace(m_Field76) Then m_Field76 = Nothing
            If String.IsNullOrWhiteSpace(m_Field77) Then m_Field77 = Nothing
            If String.IsNullOrWhiteSpace(m_Field78) Then m_Field78 = Nothing
            If String.IsNullOrWhiteSpace(m_Field79) Then m_Field79 = Nothing
            If String.IsNullOrWhiteSpace(m_Field80) Then m_Field80 = Nothing
            If String.IsNullOrWhiteSpace(m_Field81) Then m_Field81 = Nothing
            If String.IsNullOrWhiteSpace(m_Field82) Then m_Field82 = Nothing
            If String.IsNullOrWhiteSpace(m_Field83) Then m_Field83 = Nothing
            If String.IsNullOrWhiteSpace(m_Field84) Then m_Field84 = Nothing
            If String.IsNullOrWhiteSpace(m_Field85) Then m_Field85 = Nothing
            If String.IsNullOrWhiteSpace(m_Field86) Then m_Field86 = Nothing
            If String.IsNullOrWhiteSpace(m_Field87) Then m_Field87 = Nothing
            If String.IsNullOrWhiteSpace(m_Field88) Then m_Field88 = Nothing
            If String.IsNullOrWhiteSpace(m_Field89) Then m_Field89 = Nothing
            If String.IsNullOrWhiteSpace(m_Field90) Then m_Field90 = Nothing
            If String.IsNullOrWhiteSpace(m_Field91) Then m_Field91 = Nothing
            If String.IsNullOrWhiteSpace(m_Field92) Then m_Field92 = Nothing
            If String.IsNullOrWhiteSpace(m_Field93) Then m_Field93 = Nothing
            If String.IsNullOrWhiteSpace(m_Field94) Then m_Field94 = Nothing
            If String.IsNullOrWhiteSpace(m_Field95) Then m_Field95 = Nothing
            If String.IsNullOrWhiteSpace(m_Field96) Then m_Field96 = Nothing
            If String.IsNullOrWhiteSpace(m_Field97) Then m_Field97 = Nothing
            If String.IsNullOrWhiteSpace(m_Field98) Then m_Field98 = Nothing
            If String.IsNullOrWhiteSpace(m_Field99) Then m_Field99 = Nothing
            ' The three-digit fields are tested in exactly the same way. Their
            ' out-of-numeric-order place on the wire has no bearing on this step.
            If String.IsNullOrWhiteSpace(m_Field100) Then m_Field100 = Nothing
            If String.IsNullOrWhiteSpace(m_Field101) Then m_Field101 = Nothing
            If String.IsNullOrWhiteSpace(m_Field102) Then m_Field102 = Nothing
            If String.IsNullOrWhiteSpace(m_Field103) Then m_Field103 = Nothing
            If String.IsNullOrWhiteSpace(m_Field104) Then m_Field104 = Nothing
            If String.IsNullOrWhiteSpace(m_Field105) Then m_Field105 = Nothing
            If String.IsNullOrWhiteSpace(m_Field106) Then m_Field106 = Nothing
            If String.IsNullOrWhiteSpace(m_Field107) Then m_Field107 = Nothing
            If String.IsNullOrWhiteSpace(m_Field108) Then m_Field108 = Nothing
            If String.IsNullOrWhiteSpace(m_Field109) Then m_Field109 = Nothing
            If String.IsNullOrWhiteSpace(m_Field110) Then m_Field110 = Nothing
            If String.IsNullOrWhiteSpace(m_Field111) Then m_Field111 = Nothing
            If String.IsNullOrWhiteSpace(m_Field112) Then m_Field112 = Nothing
            If String.IsNullOrWhiteSpace(m_Field113) Then m_Field113 = Nothing
            If String.IsNullOrWhiteSpace(m_Field114) Then m_Field114 = Nothing
            If String.IsNullOrWhiteSpace(m_Field115) Then m_Field115 = Nothing
            If String.IsNullOrWhiteSpace(m_Field116) Then m_Field116 = Nothing
            If String.IsNullOrWhiteSpace(m_Field117) Then m_Field117 = Nothing
            If String.IsNullOrWhiteSpace(m_Field118) Then m_Field118 = Nothing
            If String.IsNullOrWhiteSpace(m_Field119) Then m_Field119 = Nothing
            If String.IsNullOrWhiteSpace(m_Field120) Then m_Field120 = Nothing
            If String.IsNullOrWhiteSpace(m_Field121) Then m_Field121 = Nothing
            If String.IsNullOrWhiteSpace(m_Field122) Then m_Field122 = Nothing
            If String.IsNullOrWhiteSpace(m_Field123) Then m_Field123 = Nothing
            ' Each of the 125 fields has exactly one line in this method, in numeric order, so
            ' counting lines checks that none is missing.
            If String.IsNullOrWhiteSpace(m_Field124) Then m_Field124 = Nothing
            ' A field left out of this list would have its empty or blank value written as an
            ' empty element instead of being omitted.
            If String.IsNullOrWhiteSpace(m_Field125) Then m_Field125 = Nothing

        End Sub

        ''' <summary>
        ''' Runs after all members have been written, and returns the instance to a state with no
        ''' Nothing in it. Only Nothing is replaced, so any value that was not blanked by
        ''' OnSerializingMethod comes back as it was. A field that was Nothing before serialization,
        ''' for example one never set, also ends up as an empty string. Serializing an instance
        ''' therefore turns every unset field into "".
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            'DO NOT DELETE OR CHANGE
            If m_Field01 Is Nothing Then m_Field01 = String.Empty
            ' Like the blanking step, these lines write the backing fields directly and bypass
            ' SetFieldValue.
            If m_Field02 Is Nothing Then m_Field02 = String.Empty
            ' Only Is Nothing needs testing here. After OnSerializingMethod, a field holds either
            ' Nothing or a string with a non-whitespace character, so no blank non-empty string
            ' can remain.
            If m_Field03 Is Nothing Then m_Field03 = String.Empty
            ' Example: m_Field04 holding "0" is not Nothing, so it keeps "0".
            If m_Field04 Is Nothing Then m_Field04 = String.Empty
            ' Serializing the same instance twice writes the same XML both times. After the first
            ' pass, blank fields hold "", and the second OnSerializingMethod turns them back into
            ' Nothing and leaves them out again.
            If m_Field05 Is Nothing Then m_Field05 = String.Empty
            If m_Field06 Is Nothing Then m_Field06 = String.Empty
            If m_Field07 Is Nothing Then m_Field07 = String.Empty
            If m_Field08 Is Nothing Then m_Field08 = String.Empty
            ' String.Empty and a "" literal have the same effect here. Both give a zero-length
            ' string, which the next OnSerializingMethod will again turn into Nothing.
            If m_Field09 Is Nothing Then m_Field09 = String.Empty
            ' After OnSerializingMethod and this method have both run, each field is in one of two
            ' states: its original non-blank value, or an empty string.
            If m_Field10 Is Nothing Then m_Field10 = String.Empty
            If m_Field11 Is Nothing Then m_Field11 = String.Empty
            If m_Field12 Is Nothing Then m_Field12 = String.Empty
            If m_Field13 Is Nothing Then m_Field13 = String.Empty
            If m_Field14 Is Nothing Then m_Field14 = String.Empty
            If m_Field15 Is Nothing Then m_Field15 = String.Empty
            If m_Field16 Is Nothing Then m_Field16 = String.Empty
            If m_Field17 Is Nothing Then m_Field17 = String.Empty
            If m_Field18 Is Nothing Then m_Field18 = String.Empty
            If m_Field19 Is Nothing Then m_Field19 = String.Empty
            ' Code that compares this field with "" using VB's = sees the same answer before and
            ' after serialization. Only Is Nothing shows that Nothing became an empty string.
            If m_Field20 Is Nothing Then m_Field20 = String.Empty
            If m_Field21 Is Nothing Then m_Field21 = String.Empty
            If m_Field22 Is Nothing Then m_Field22 = String.Empty
            If m_Field23 Is Nothing Then m_Field23 = String.Empty
            If m_Field24 Is Nothing Then m_Field24 = String.Empty
            If m_Field25 Is Nothing Then m_Field25 = String.Empty
            If m_Field26 Is Nothing Then m_Field26 = String.Empty
            If m_Field27 Is Nothing Then m_Field27 = String.Empty
            If m_Field28 Is Nothing Then m_Field28 = String.Empty
            If m_Field29 Is Nothing Then m_Field29 = String.Empty
            If m_Field30 Is Nothing Then m_Field30 = String.Empty
            If m_Field31 Is Nothing Then m_Field31 = String.Empty
            If m_Field32 Is Nothing Then m_Field32 = String.Empty
            If m_Field33 Is Nothing Then m_Field33 = String.Empty
            If m_Field34 Is Nothing Then m_Field34 = String.Empty
            If m_Field35 Is Nothing Then m_Field35 = String.Empty
            If m_Field36 Is Nothing Then m_Field36 = String.Empty
            If m_Field37 Is Nothing Then m_Field37 = String.Empty
            If m_Field38 Is Nothing Then m_Field38 = String.Empty
            If m_Field39 Is Nothing Then m_Field39 = String.Empty
            If m_Field40 Is Nothing Then m_Field40 = String.Empty
            If m_Field41 Is Nothing Then m_Field41 = String.Empty
            If m_Field42 Is Nothing Then m_Field42 = String.Empty
            If m_Field43 Is Nothing Then m_Field43 = String.Empty
            If m_Field44 Is Nothing Then m_Field44 = String.Empty
            If m_Field45 Is Nothing Then m_Field45 = String.Empty
            If m_Field46 Is Nothing Then m_Field46 = String.Empty
            If m_Field47 Is Nothing Then m_Field47 = String.Empty
            If m_Field48 Is Nothing Then m_Field48 = String.Empty
            If m_Field49 Is Nothing Then m_Field49 = String.Empty
            If m_Field50 Is Nothing Then m_Field50 = String.Empty
            If m_Field51 Is Nothing Then m_Field51 = String.Empty
            If m_Field52 Is Nothing Then m_Field52 = String.Empty
            If m_Field53 Is Nothing Then m_Field53 = String.Empty
            If m_Field54 Is Nothing Then m_Field54 = String.Empty
            If m_Field55 Is Nothing Then m_Field55 = String.Empty
            If m_Field56 Is Nothing Then m_Field56 = String.Empty
            If m_Field57 Is Nothing Then m_Field57 = String.Empty
            If m_Field58 Is Nothing Then m_Field58 = String.Empty
            If m_Field59 Is Nothing Then m_Field59 = String.Empty
            If m_Field60 Is Nothing Then m_Field60 = String.Empty
            If m_Field61 Is Nothing Then m_Field61 = String.Empty
            If m_Field62 Is Nothing Then m_Field62 = String.Empty
            If m_Field63 Is Nothing Then m_Field63 = String.Empty
            If m_Field64 Is Nothing Then m_Field64 = String.Empty
            If m_Field65 Is Nothing Then m_Field65 = String.Empty
            If m_Field66 Is Nothing Then m_Field66 = String.Empty
            If m_Field67 Is Nothing Then m_Field67 = String.Empty
            If m_Field68 Is Nothing Then m_Field68 = String.Empty
            If m_Field69 Is Nothing Then m_Field69 = String.Empty
            If m_Field70 Is Nothing Then m_Field70 = String.Empty
            If m_Field71 Is Nothing Then m_Field71 = String.Empty
            If m_Field72 Is Nothing Then m_Field72 = String.Empty
            If m_Field73 Is Nothing Then m_Field73 = String.Empty
            If m_Field74 Is Nothing Then m_Field74 = String.Empty
            If m_Field75 Is Nothing Then m_Field75 = String.Empty
            If m_Field76 Is Nothing Then m_Field76 = String.Empty
            If m_Field77 Is Nothing Then m_Field77 = String.Empty
            If m_Field78 Is Nothing Then m_Field78 = String.Empty
            If m_Field79 Is Nothing Then m_Field79 = String.Empty
            If m_Field80 Is Nothing Then m_Field80 = String.Empty
            If m_Field81 Is Nothing Then m_Field81 = String.Empty
            If m_Field82 Is Nothing Then m_Field82 = String.Empty
            If m_Field83 Is Nothing Then m_Field83 = String.Empty
            If m_Field84 Is Nothing Then m_Field84 = String.Empty
            If m_Field85 Is Nothing Then m_Field85 = String.Empty
            If m_Field86 Is Nothing Then m_Field86 = String.Empty
            If m_Field87 Is Nothing Then m_Field87 = String.Empty
            If m_Field88 Is Nothing Then m_Field88 = String.Empty
            If m_Field89 Is Nothing Then m_Field89 = String.Empty
            If m_Field90 Is Nothing Then m_Field90 = String.Empty
            If m_Field91 Is Nothing Then m_Field91 = String.Empty
            If m_Field92 Is Nothing Then m_Field92 = String.Empty
            If m_Field93 Is Nothing Then m_Field93 = String.Empty
            If m_Field94 Is Nothing Then m_Field94 = String.Empty
            If m_Field95 Is Nothing Then m_Field95 = String.Empty
            If m_Field96 Is Nothing Then m_Field96 = String.Empty
            If m_Field97 Is Nothing Then m_Field97 = String.Empty
            If m_Field98 Is Nothing Then m_Field98 = String.Empty
            If m_Field99 Is Nothing Then m_Field99 = String.Empty
            If m_Field100 Is Nothing Then m_Field100 = String.Empty
            If m_Field101 Is Nothing Then m_Field101 = String.Empty
            If m_Field102 Is Nothing Then m_Field102 = String.Empty
            If m_Field103 Is Nothing Then m_Field103 = String.Empty
            If m_Field104 Is Nothing Then m_Field104 = String.Empty
            If m_Field105 Is Nothing Then m_Field105 = String.Empty
            If m_Field106 Is Nothing Then m_Field106 = String.Empty
            If m_Field107 Is Nothing Then m_Field107 = String.Empty
            If m_Field108 Is Nothing Then m_Field108 = String.Empty
            If m_Field109 Is Nothing Then m_Field109 = String.Empty
            If m_Field110 Is Nothing Then m_Field110 = String.Empty
            If m_Field111 Is Nothing Then m_Field111 = String.Empty
            If m_Field112 Is Nothing Then m_Field112 = String.Empty
            If m_Field113 Is Nothing Then m_Field113 = String.Empty
            If m_Field114 Is Nothing Then m_Field114 = String.Empty
            If m_Field115 Is Nothing Then m_Field115 = String.Empty
            If m_Field116 Is Nothing Then m_Field116 = String.Empty
            If m_Field117 Is Nothing Then m_Field117 = String.Empty
            If m_Field118 Is Nothing Then m_Field118 = String.Empty
            If m_Field119 Is Nothing Then m_Field119 = String.Empty
            If m_Field120 Is Nothing Then m_Field120 = String.Empty
            If m_Field121 Is Nothing Then m_Field121 = String.Empty
            If m_Field122 Is Nothing Then m_Field122 = String.Empty
            If m_Field123 Is Nothing Then m_Field123 = String.Empty
            ' As in the other two callbacks, every field up to Field124 appears once here, in
            ' numeric order, before the line for Field125.
            If m_Field124 Is Nothing Then m_Field124 = String.Empty
            ' A field left out of this list would stay Nothing on the instance after every
            ' serialization in which it was blank.
            If m_Field125 Is Nothing Then m_Field125 = String.Empty

        End Sub

        ''' <summary>
        ''' Neither DataContractSerializer nor BinaryFormatter runs a constructor or field
        ''' initializer when it creates the object. Every member absent from the incoming data is
        ''' therefore Nothing at this point, and that includes every blank field, since the writer
        ''' leaves those out. Replacing Nothing with an empty string means no property returns
        ''' Nothing after deserialization. A field absent from the XML and one sent as an empty
        ''' element both read as "". Unlike OnSerializingMethod, this step does not look at
        ''' whitespace; it tests only for Nothing.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            'DO NOT DELETE OR CHANGE
            If m_Field01 Is Nothing Then m_Field01 = String.Empty
            ' Only Nothing is replaced, so a value that arrived in the data is kept as read.
            If m_Field02 Is Nothing Then m_Field02 = String.Empty
            ' Example: an element Field03 with text ABC leaves "ABC" in the field. If there is no
            ' Field03 element, the field is still Nothing here and this line makes it "".
            If m_Field03 Is Nothing Then m_Field03 = String.Empty
            ' If reading throws, this method does not run, and DataContractSerializer returns no
            ' object from that call.
            If m_Field04 Is Nothing Then m_Field04 = String.Empty
            If m_Field05 Is Nothing Then m_Field05 = String.Empty
            If m_Field06 Is Nothing Then m_Field06 = String.Empty
            If m_Field07 Is Nothing Then m_Field07 = String.Empty
            If m_Field08 Is Nothing Then m_Field08 = String.Empty
            ' No trimming or blank test is applied on read. Whatever text the reader placed in the
            ' field is kept as it arrived.
            If m_Field09 Is Nothing Then m_Field09 = String.Empty
            ' Element names are matched exactly, so reading a Field10 element fills only
            ' m_Field10. It never touches m_Field100, whose name merely starts the same way.
            If m_Field10 Is Nothing Then m_Field10 = String.Empty
            If m_Field11 Is Nothing Then m_Field11 = String.Empty
            If m_Field12 Is Nothing Then m_Field12 = String.Empty
            If m_Field13 Is Nothing Then m_Field13 = String.Empty
            If m_Field14 Is Nothing Then m_Field14 = String.Empty
            If m_Field15 Is Nothing Then m_Field15 = String.Empty
            If m_Field16 Is Nothing Then m_Field16 = String.Empty
            If m_Field17 Is Nothing Then m_Field17 = String.Empty
            If m_Field18 Is Nothing Then m_Field18 = String.Empty
            If m_Field19 Is Nothing Then m_Field19 = String.Empty
            ' A missing element for Field20 affects only Field20. Each line here acts on its own
            ' field alone.
            If m_Field20 Is Nothing Then m_Field20 = String.Empty
            If m_Field21 Is Nothing Then m_Field21 = String.Empty
            If m_Field22 Is Nothing Then m_Field22 = String.Empty
            If m_Field23 Is Nothing Then m_Field23 = String.Empty
            If m_Field24 Is Nothing Then m_Field24 = String.Empty
            If m_Field25 Is Nothing Then m_Field25 = String.Empty
            If m_Field26 Is Nothing Then m_Field26 = String.Empty
            If m_Field27 Is Nothing Then m_Field27 = String.Empty
            If m_Field28 Is Nothing Then m_Field28 = String.Empty
            If m_Field29 Is Nothing Then m_Field29 = String.Empty
            If m_Field30 Is Nothing Then m_Field30 = String.Empty
            If m_Field31 Is Nothing Then m_Field31 = String.Empty
            If m_Field32 Is Nothing Then m_Field32 = String.Empty
            If m_Field33 Is Nothing Then m_Field33 = String.Empty
            If m_Field34 Is Nothing Then m_Field34 = String.Empty
            If m_Field35 Is Nothing Then m_Field35 = String.Empty
            If m_Field36 Is Nothing Then m_Field36 = String.Empty
            If m_Field37 Is Nothing Then m_Field37 = String.Empty
            If m_Field38 Is Nothing Then m_Field38 = String.Empty
            If m_Field39 Is Nothing Then m_Field39 = String.Empty
            ' Example: a row sent with only Field40 present ends with Field40 holding its value
            ' and the other 124 fields each holding "".
            If m_Field40 Is Nothing Then m_Field40 = String.Empty
            If m_Field41 Is Nothing Then m_Field41 = String.Empty
            If m_Field42 Is Nothing Then m_Field42 = String.Empty
            If m_Field43 Is Nothing Then m_Field43 = String.Empty
            If m_Field44 Is Nothing Then m_Field44 = String.Empty
            If m_Field45 Is Nothing Then m_Field45 = String.Empty
            If m_Field46 Is Nothing Then m_Field46 = String.Empty
            If m_Field47 Is Nothing Then m_Field47 = String.Empty
            If m_Field48 Is Nothing Then m_Field48 = String.Empty
            If m_Field49 Is Nothing Then m_Field49 = String.Empty
            If m_Field50 Is Nothing Then m_Field50 = String.Empty
            If m_Field51 Is Nothing Then m_Field51 = String.Empty
            If m_Field52 Is Nothing Then m_Field52 = String.Empty
            If m_Field53 Is Nothing Then m_Field53 = String.Empty
            If m_Field54 Is Nothing Then m_Field54 = String.Empty
            If m_Field55 Is Nothing Then m_Field55 = String.Empty
            If m_Field56 Is Nothing Then m_Field56 = String.Empty
            If m_Field57 Is Nothing Then m_Field57 = String.Empty
            If m_Field58 Is Nothing Then m_Field58 = String.Empty
            If m_Field59 Is Nothing Then m_Field59 = String.Empty
            If m_Field60 Is Nothing Then m_Field60 = String.Empty
            If m_Field61 Is Nothing Then m_Field61 = String.Empty
            If m_Field62 Is Nothing Then m_Field62 = String.Empty
            If m_Field63 Is Nothing Then m_Field63 = String.Empty
            If m_Field64 Is Nothing Then m_Field64 = String.Empty
            If m_Field65 Is Nothing Then m_Field65 = String.Empty
            If m_Field66 Is Nothing Then m_Field66 = String.Empty
            If m_Field67 Is Nothing Then m_Field67 = String.Empty
            If m_Field68 Is Nothing Then m_Field68 = String.Empty
            If m_Field69 Is Nothing Then m_Field69 = String.Empty
            If m_Field70 Is Nothing Then m_Field70 = String.Empty
            If m_Field71 Is Nothing Then m_Field71 = String.Empty
            If m_Field72 Is Nothing Then m_Field72 = String.Empty
            If m_Field73 Is Nothing Then m_Field73 = String.Empty
            If m_Field74 Is Nothing Then m_Field74 = String.Empty
            If m_Field75 Is Nothing Then m_Field75 = String.Empty
            If m_Field76 Is Nothing Then m_Field76 = String.Empty
            If m_Field77 Is Nothing Then m_Field77 = String.Empty
            If m_Field78 Is Nothing Then m_Field78 = String.Empty
            If m_Field79 Is Nothing Then m_Field79 = String.Empty
            If m_Field80 Is Nothing Then m_Field80 = String.Empty
            If m_Field81 Is Nothing Then m_Field81 = String.Empty
            If m_Field82 Is Nothing Then m_Field82 = String.Empty
            If m_Field83 Is Nothing Then m_Field83 = String.Empty
            If m_Field84 Is Nothing Then m_Field84 = String.Empty
            If m_Field85 Is Nothing Then m_Field85 = String.Empty
            If m_Field86 Is Nothing Then m_Field86 = String.Empty
            If m_Field87 Is Nothing Then m_Field87 = String.Empty
            If m_Field88 Is Nothing Then m_Field88 = String.Empty
            If m_Field89 Is Nothing Then m_Field89 = String.Empty
            If m_Field90 Is Nothing Then m_Field90 = String.Empty
            If m_Field91 Is Nothing Then m_Field91 = String.Empty
            If m_Field92 Is Nothing Then m_Field92 = String.Empty
            If m_Field93 Is Nothing Then m_Field93 = String.Empty
            If m_Field94 Is Nothing Then m_Field94 = String.Empty
            If m_Field95 Is Nothing Then m_Field95 = String.Empty
            If m_Field96 Is Nothing Then m_Field96 = String.Empty
            If m_Field97 Is Nothing Then m_Field97 = String.Empty
            If m_Field98 Is Nothing Then m_Field98 = String.Empty
            If m_Field99 Is Nothing Then m_Field99 = String.Empty
            ' Fields 100 to 125 that were skipped because they arrived out of order reach this
            ' line as Nothing and become "". No exception and no Nothing signals the loss.
            If m_Field100 Is Nothing Then m_Field100 = String.Empty
            If m_Field101 Is Nothing Then m_Field101 = String.Empty
            If m_Field102 Is Nothing Then m_Field102 = String.Empty
            If m_Field103 Is Nothing Then m_Field103 = String.Empty
            If m_Field104 Is Nothing Then m_Field104 = String.Empty
            If m_Field105 Is Nothing Then m_Field105 = String.Empty
            If m_Field106 Is Nothing Then m_Field106 = String.Empty
            If m_Field107 Is Nothing Then m_Field107 = String.Empty
            If m_Field108 Is Nothing Then m_Field108 = String.Empty
            If m_Field109 Is Nothing Then m_Field109 = String.Empty
            If m_Field110 Is Nothing Then m_Field110 = String.Empty
            If m_Field111 Is Nothing Then m_Field111 = String.Empty
            If m_Field112 Is Nothing Then m_Field112 = String.Empty
            If m_Field113 Is Nothing Then m_Field113 = String.Empty
            If m_Field114 Is Nothing Then m_Field114 = String.Empty
            If m_Field115 Is Nothing Then m_Field115 = String.Empty
            If m_Field116 Is Nothing Then m_Field116 = String.Empty
            If m_Field117 Is Nothing Then m_Field117 = String.Empty
            If m_Field118 Is Nothing Then m_Field118 = String.Empty
            If m_Field119 Is Nothing Then m_Field119 = String.Empty
            If m_Field120 Is Nothing Then m_Field120 = String.Empty
            If m_Field121 Is Nothing Then m_Field121 = String.Empty
            If m_Field122 Is Nothing Then m_Field122 = String.Empty
            If m_Field123 Is Nothing Then m_Field123 = String.Empty
            ' When this method ends, the instance is in the same state OnSerializedMethod leaves
            ' after writing: no field holds Nothing.
            If m_Field124 Is Nothing Then m_Field124 = String.Empty
            ' A field left out of this list would read back as Nothing whenever it was absent from
            ' the incoming data.
            If m_Field125 Is Nothing Then m_Field125 = String.Empty

        End Sub

    End Class
End Namespace
