#Region "Option Statements"

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region "Imports Statements"

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.ThirdParty
Imports System.Runtime.Serialization

#End Region

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Carries one claims-history row as plain text fields. DataContractSerializer writes this
    ''' class under the namespace given here and reads it back only under that same namespace, so
    ''' changing the namespace text breaks exchange with any service built against it. The
    ''' serializer reads and writes the private m_FieldNN fields directly, not the public
    ''' properties. Because of that, the three callbacks below work on the fields and never go
    ''' through the property setters.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClueFile
        Inherits InsObject

#Region "Event Handlers"

        ''' <summary>
        ''' Runs just before the object is written. Each field that is Nothing, empty or only
        ''' whitespace is set to Nothing. With EmitDefaultValue:=False on every member, a Nothing
        ''' string is left out of the output, so a blank field costs nothing on the wire and the
        ''' reader cannot tell a blank from an absent field. For example, a field holding three
        ''' spaces and one holding "" are both omitted, while " A " is written unchanged with its
        ''' spaces. This changes the live object, not a copy. Whitespace-only text is lost at this
        ''' point and never comes back.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace is true for Nothing as well as blank text, so a field that is
            ' already Nothing just stays Nothing here.
            If String.IsNullOrWhiteSpace(m_Field01) Then m_Field01 = Nothing
            ' Each line reads and writes only its own field, so the order of the lines has no
            ' effect. A field that already holds non-blank text passes through unchanged. After
            ' this method, every field is either Nothing or text with at least one non-whitespace
            ' character, and the serializer sees no third state.
            If String.IsNullOrWhiteSpace(m_Field02) Then m_Field02 = Nothing
            ' IsNullOrWhiteSpace tests each character with Char.IsWhiteSpace, so tabs count as
            ' blank. A field holding a single tab character becomes Nothing here, and no element
            ' is written for it.
            If String.IsNullOrWhiteSpace(m_Field03) Then m_Field03 = Nothing
            ' Line breaks are whitespace too. Text made only of a carriage return and a line feed
            ' is treated as blank, cleared here and left out of the output.
            If String.IsNullOrWhiteSpace(m_Field04) Then m_Field04 = Nothing
            If String.IsNullOrWhiteSpace(m_Field05) Then m_Field05 = Nothing
            ' A non-breaking space is classed as whitespace by Char.IsWhiteSpace. A field holding
            ' only that character is dropped exactly like one holding ordinary spaces.
            If String.IsNullOrWhiteSpace(m_Field06) Then m_Field06 = Nothing
            If String.IsNullOrWhiteSpace(m_Field07) Then m_Field07 = Nothing
            If String.IsNullOrWhiteSpace(m_Field08) Then m_Field08 = Nothing
            ' A zero-width space is not classed as whitespace, so a field holding only that
            ' character passes this test. It stays as it is and is written, even though it shows
            ' nothing when printed.
            If String.IsNullOrWhiteSpace(m_Field09) Then m_Field09 = Nothing
            If String.IsNullOrWhiteSpace(m_Field10) Then m_Field10 = Nothing
            If String.IsNullOrWhiteSpace(m_Field11) Then m_Field11 = Nothing
            If String.IsNullOrWhiteSpace(m_Field12) Then m_Field12 = Nothing
            If String.IsNullOrWhiteSpace(m_Field13) Then m_Field13 = Nothing
            ' A single visible character such as "0" or "." is not blank, so it is written as is.
            ' Only text with no non-whitespace character at all is cleared.
            If String.IsNullOrWhiteSpace(m_Field14) Then m_Field14 = Nothing
            If String.IsNullOrWhiteSpace(m_Field15) Then m_Field15 = Nothing
            If String.IsNullOrWhiteSpace(m_Field16) Then m_Field16 = Nothing
            If String.IsNullOrWhiteSpace(m_Field17) Then m_Field17 = Nothing
            If String.IsNullOrWhiteSpace(m_Field18) Then m_Field18 = Nothing
            ' EmitDefaultValue:=False compares the value with the type's default, which for String
            ' is Nothing. An empty string "" is not that default and would be written as an empty
            ' element. That is why blanks are turned into Nothing here, before the members are
            ' written.
            If String.IsNullOrWhiteSpace(m_Field19) Then m_Field19 = Nothing
            If String.IsNullOrWhiteSpace(m_Field20) Then m_Field20 = Nothing
            If String.IsNullOrWhiteSpace(m_Field21) Then m_Field21 = Nothing
            If String.IsNullOrWhiteSpace(m_Field22) Then m_Field22 = Nothing
            If String.IsNullOrWhiteSpace(m_Field23) Then m_Field23 = Nothing
            ' Worked round trip: Field22 holding "   " is set to Nothing here and is left out of
            ' the message. It then reads "" on the sender once OnSerializedMethod has run, and ""
            ' on the receiver after OnDeserializedMethod.
            If String.IsNullOrWhiteSpace(m_Field24) Then m_Field24 = Nothing
            If String.IsNullOrWhiteSpace(m_Field25) Then m_Field25 = Nothing
            If String.IsNullOrWhiteSpace(m_Field26) Then m_Field26 = Nothing
            If String.IsNullOrWhiteSpace(m_Field27) Then m_Field27 = Nothing
            If String.IsNullOrWhiteSpace(m_Field28) Then m_Field28 = Nothing
            If String.IsNullOrWhiteSpace(m_Field29) Then m_Field29 = Nothing
            If String.IsNullOrWhiteSpace(m_Field30) Then m_Field30 = Nothing
            If String.IsNullOrWhiteSpace(m_Field31) Then m_Field31 = Nothing
            If String.IsNullOrWhiteSpace(m_Field32) Then m_Field32 = Nothing
            If String.IsNullOrWhiteSpace(m_Field33) Then m_Field33 = Nothing
            ' Only the 71 fields declared in this class are handled here. Members inherited from
            ' InsObject are not touched by any of the three callbacks.
            If String.IsNullOrWhiteSpace(m_Field34) Then m_Field34 = Nothing
            If String.IsNullOrWhiteSpace(m_Field35) Then m_Field35 = Nothing
            If String.IsNullOrWhiteSpace(m_Field36) Then m_Field36 = Nothing
            If String.IsNullOrWhiteSpace(m_Field37) Then m_Field37 = Nothing
            If String.IsNullOrWhiteSpace(m_Field38) Then m_Field38 = Nothing
            If String.IsNullOrWhiteSpace(m_Field39) Then m_Field39 = Nothing
            If String.IsNullOrWhiteSpace(m_Field40) Then m_Field40 = Nothing
            If String.IsNullOrWhiteSpace(m_Field41) Then m_Field41 = Nothing
            If String.IsNullOrWhiteSpace(m_Field42) Then m_Field42 = Nothing
            If String.IsNullOrWhiteSpace(m_Field43) Then m_Field43 = Nothing
            ' Formatters that work from the Serializable attribute, such as BinaryFormatter, also
            ' honor OnSerializing, so this blanking runs for them as well. Those formatters write
            ' a Nothing field as a null value instead of leaving it out.
            If String.IsNullOrWhiteSpace(m_Field44) Then m_Field44 = Nothing
            If String.IsNullOrWhiteSpace(m_Field45) Then m_Field45 = Nothing
            If String.IsNullOrWhiteSpace(m_Field46) Then m_Field46 = Nothing
            If String.IsNullOrWhiteSpace(m_Field47) Then m_Field47 = Nothing
            If String.IsNullOrWhiteSpace(m_Field48) Then m_Field48 = Nothing
            If String.IsNullOrWhiteSpace(m_Field49) Then m_Field49 = Nothing
            If String.IsNullOrWhiteSpace(m_Field50) Then m_Field50 = Nothing
            If String.IsNullOrWhiteSpace(m_Field51) Then m_Field51 = Nothing
            If String.IsNullOrWhiteSpace(m_Field52) Then m_Field52 = Nothing
            If String.IsNullOrWhiteSpace(m_Field53) Then m_Field53 = Nothing
            ' Spaces around real text are not trimmed. " AB " is written as those four characters,
            ' and the receiver keeps them because its callback only replaces Nothing.
            If String.IsNullOrWhiteSpace(m_Field54) Then m_Field54 = Nothing
            If String.IsNullOrWhiteSpace(m_Field55) Then m_Field55 = Nothing
            If String.IsNullOrWhiteSpace(m_Field56) Then m_Field56 = Nothing
            If String.IsNullOrWhiteSpace(m_Field57) Then m_Field57 = Nothing
            If String.IsNullOrWhiteSpace(m_Field58) Then m_Field58 = Nothing
            If String.IsNullOrWhiteSpace(m_Field59) Then m_Field59 = Nothing
            If String.IsNullOrWhiteSpace(m_Field60) Then m_Field60 = Nothing
            If String.IsNullOrWhiteSpace(m_Field61) Then m_Field61 = Nothing
            If String.IsNullOrWhiteSpace(m_Field62) Then m_Field62 = Nothing
            If String.IsNullOrWhiteSpace(m_Field63) Then m_Field63 = Nothing
            ' If the same instance is serialized twice, the second pass finds the "" that
            ' OnSerializedMethod put back, clears it again and produces the same output as the
            ' first pass.
            If String.IsNullOrWhiteSpace(m_Field64) Then m_Field64 = Nothing
            If String.IsNullOrWhiteSpace(m_Field65) Then m_Field65 = Nothing
            If String.IsNullOrWhiteSpace(m_Field66) Then m_Field66 = Nothing
            If String.IsNullOrWhiteSpace(m_Field67) Then m_Field67 = Nothing
            If String.IsNullOrWhiteSpace(m_Field68) Then m_Field68 = Nothing
            If String.IsNullOrWhiteSpace(m_Field69) Then m_Field69 = Nothing
            If String.IsNullOrWhiteSpace(m_Field70) Then m_Field70 = Nothing
            ' This is the last of the 71 fields. The serializer writes the members only after this
            ' callback returns, so every blank has already become Nothing by the time any element
            ' is produced.
            If String.IsNullOrWhiteSpace(m_Field71) Then m_Field71 = Nothing
        End Sub

        ''' <summary>
        ''' Runs right after the object has been written. It puts back empty text wherever the
        ''' method above left Nothing, so callers that keep using this instance after sending it see
        ''' "" rather than Nothing. It cannot restore what was there before. A field that held
        ''' spaces now reads "". A field that was Nothing before serializing also ends up as "". So
        ''' serializing always leaves these fields non-Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Only Nothing is replaced. Non-blank text was never touched by the method above and
            ' stays as it was.
            If m_Field01 Is Nothing Then m_Field01 = String.Empty
            ' OnSerialized runs only after all members have been written. If writing throws part
            ' way, this method is never reached, and the fields cleared by OnSerializingMethod
            ' stay Nothing on the live object.
            If m_Field02 Is Nothing Then m_Field02 = String.Empty
            If m_Field03 Is Nothing Then m_Field03 = String.Empty
            If m_Field04 Is Nothing Then m_Field04 = String.Empty
            If m_Field05 Is Nothing Then m_Field05 = String.Empty
            If m_Field06 Is Nothing Then m_Field06 = String.Empty
            If m_Field07 Is Nothing Then m_Field07 = String.Empty
            If m_Field08 Is Nothing Then m_Field08 = String.Empty
            If m_Field09 Is Nothing Then m_Field09 = String.Empty
            ' The check is Is Nothing, not a whitespace test. A field now holding "" or real text
            ' is left alone, and only values that were cleared before the write, or were already
            ' Nothing, are changed.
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
            ' Worked example: Field20 was Nothing before the send, so it was omitted. This line
            ' sets it to "", which means the sender's view changes from Nothing to "" just because
            ' the object was written.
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
            ' Code that tests a field for Nothing to decide whether it was ever assigned gets a
            ' different answer before and after a write. From here on the field reads "".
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
            ' String.Empty and "" are the same value, so later comparisons against either one
            ' succeed.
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
            ' The lines do not depend on one another, so reordering them changes nothing. A field
            ' skipped here would stay Nothing after a write, while its neighbours read "".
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
            ' After this method the sender's values match what the receiver builds for the same
            ' fields: "" for anything that was blank, and the original text for anything that was
            ' not.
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
            ' This is the last field. A field added to the class without a matching line here
            ' would stay Nothing after a write instead of reading "".
            If m_Field71 Is Nothing Then m_Field71 = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after an object has been read. Fields whose members were absent from the input,
        ''' which includes every blank field the writer left out, are still Nothing at this point.
        ''' The serializer does not run the constructor, so nothing else has set them. Setting them
        ''' to "" here gives readers the same empty text that the writing side saw after its own
        ''' serialization.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A member that was present in the input keeps the text it arrived with, including any
            ' surrounding spaces.
            If m_Field01 Is Nothing Then m_Field01 = String.Empty
            ' Input may come from a writer that does not blank its fields. An explicit empty
            ' element is read as "" and kept. A whitespace-only element arrives with its spaces
            ' intact, because this method only tests for Nothing.
            If m_Field02 Is Nothing Then m_Field02 = String.Empty
            If m_Field03 Is Nothing Then m_Field03 = String.Empty
            If m_Field04 Is Nothing Then m_Field04 = String.Empty
            If m_Field05 Is Nothing Then m_Field05 = String.Empty
            If m_Field06 Is Nothing Then m_Field06 = String.Empty
            If m_Field07 Is Nothing Then m_Field07 = String.Empty
            If m_Field08 Is Nothing Then m_Field08 = String.Empty
            If m_Field09 Is Nothing Then m_Field09 = String.Empty
            If m_Field10 Is Nothing Then m_Field10 = String.Empty
            ' Worked example: if the input carries Field10 and Field12 but not Field11, this line
            ' sets Field11 to "", while the other two keep the text they arrived with.
            If m_Field11 Is Nothing Then m_Field11 = String.Empty
            If m_Field12 Is Nothing Then m_Field12 = String.Empty
            If m_Field13 Is Nothing Then m_Field13 = String.Empty
            If m_Field14 Is Nothing Then m_Field14 = String.Empty
            If m_Field15 Is Nothing Then m_Field15 = String.Empty
            If m_Field16 Is Nothing Then m_Field16 = String.Empty
            If m_Field17 Is Nothing Then m_Field17 = String.Empty
            If m_Field18 Is Nothing Then m_Field18 = String.Empty
            If m_Field19 Is Nothing Then m_Field19 = String.Empty
            If m_Field20 Is Nothing Then m_Field20 = String.Empty
            ' An element marked nil in the input deserializes to Nothing and is then set to ""
            ' here, so after reading, a nil element and an absent one look the same.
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
            ' OnDeserialized runs after every member of the object has been read, so no later
            ' member read can overwrite the "" set here.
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
            ' Deserialization does not call the constructor, so this method is the only place in
            ' the class that gives a freshly read object non-Nothing values.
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
            ' Worked example: a message carrying only Field51 with the text "Y" yields an object
            ' where Field51 is "Y" and the other 70 fields are "".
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
            ' Values are assigned straight to the fields, not through the properties, so the
            ' SetFieldValue call in each setter is not made while reading.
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
            ' This is the last field. Once it is handled, every property of a freshly read object
            ' returns non-Nothing text until a caller assigns Nothing.
            If m_Field71 Is Nothing Then m_Field71 = String.Empty
        End Sub

#End Region

#Region "Declarations"

        ''' <summary>
        ''' Name sets the wire name of this member, independent of the field's own name. Services
        ''' match members on it, so it must stay "Field01" even if the field is renamed.
        ''' EmitDefaultValue:=False omits the member whenever the field is Nothing. Leaving out a
        ''' member is what lets the callbacks above turn blanks into absent elements.
        ''' </summary>
        <DataField("field01")>
        <DataMember(Name:="Field01", EmitDefaultValue:=False)>
        Private m_Field01 As String

        ''' <summary>
        ''' Every field from here on follows the same pattern as Field01: wire name "FieldNN",
        ''' omitted when Nothing. A new field needs matching lines in each callback above to get the
        ''' same blank handling.
        ''' </summary>
        <DataField("field02")>
        <DataMember(Name:="Field02", EmitDefaultValue:=False)>
        Private m_Field02 As String

        ''' <summary>
        ''' The DataField text and the DataMember Name differ in case ("field03" against "Field03").
        ''' They are separate strings, so changing one does not change the other.
        ''' </summary>
        <DataField("field03")>
        <DataMember(Name:="Field03", EmitDefaultValue:=False)>
        Private m_Field03 As String

        ''' <summary>
        ''' DataContractSerializer orders members that have no Order value alphabetically by name.
        ''' The zero padding keeps that order equal to the numeric order: "Field04" sorts before
        ''' "Field10", whereas without padding "Field10" would sort before "Field4".
        ''' </summary>
        <DataField("field04")>
        <DataMember(Name:="Field04", EmitDefaultValue:=False)>
        Private m_Field04 As String

        <DataField("field05")>
        <DataMember(Name:="Field05", EmitDefaultValue:=False)>
        Private m_Field05 As String

        <DataField("field06")>
        <DataMember(Name:="Field06", EmitDefaultValue:=False)>
        Private m_Field06 As String

        <DataField("field07")>
        <DataMember(Name:="Field07", EmitDefaultValue:=False)>
        Private m_Field07 As String

        ''' <summary>
        ''' IsRequired is not set, so input that lacks this member is read without error. The field
        ''' stays Nothing until OnDeserializedMethod sets it to "".
        ''' </summary>
        <DataField("field08")>
        <DataMember(Name:="Field08", EmitDefaultValue:=False)>
        Private m_Field08 As String

        <DataField("field09")>
        <DataMember(Name:="Field09", EmitDefaultValue:=False)>
        Private m_Field09 As String

        <DataField("field10")>
        <DataMember(Name:="Field10", EmitDefaultValue:=False)>
        Private m_Field10 As String

        <DataField("field11")>
        <DataMember(Name:="Field11", EmitDefaultValue:=False)>
        Private m_Field11 As String

        <DataField("field12")>
        <DataMember(Name:="Field12", EmitDefaultValue:=False)>
        Private m_Field12 As String

        ''' <summary>
        ''' There is no initializer, so the field starts as Nothing on a constructed instance and
        ''' stays that way until it is assigned or goes through one of the callbacks.
        ''' </summary>
        <DataField("field13")>
        <DataMember(Name:="Field13", EmitDefaultValue:=False)>
        Private m_Field13 As String

        <DataField("field14")>
        <DataMember(Name:="Field14", EmitDefaultValue:=False)>
        Private m_Field14 As String

        <DataField("field15")>
        <DataMember(Name:="Field15", EmitDefaultValue:=False)>
        Private m_Field15 As String

        <DataField("field16")>
        <DataMember(Name:="Field16", EmitDefaultValue:=False)>
        Private m_Field16 As String

        <DataField("field17")>
        <DataMember(Name:="Field17", EmitDefaultValue:=False)>
        Private m_Field17 As String

        <DataField("field18")>
        <DataMember(Name:="Field18", EmitDefaultValue:=False)>
        Private m_Field18 As String

        <DataField("field19")>
        <DataMember(Name:="Field19", EmitDefaultValue:=False)>
        Private m_Field19 As String

        ''' <summary>
        ''' This member's element is written under the namespace from the class's DataContract
        ''' attribute, like every other member here. Changing that namespace text therefore renames
        ''' all 71 elements on the wire at once.
        ''' </summary>
        <DataField("field20")>
        <DataMember(Name:="Field20", EmitDefaultValue:=False)>
        Private m_Field20 As String

        <DataField("field21")>
        <DataMember(Name:="Field21", EmitDefaultValue:=False)>
        Private m_Field21 As String

        <DataField("field22")>
        <DataMember(Name:="Field22", EmitDefaultValue:=False)>
        Private m_Field22 As String

        <DataField("field23")>
        <DataMember(Name:="Field23", EmitDefaultValue:=False)>
        Private m_Field23 As String

        <DataField("field24")>
        <DataMember(Name:="Field24", EmitDefaultValue:=False)>
        Private m_Field24 As String

        ''' <summary>
        ''' The wire name is the only thing a receiver matches on. If the Name texts of two fields
        ''' were swapped, their values would be exchanged on the wire without any error.
        ''' </summary>
        <DataField("field25")>
        <DataMember(Name:="Field25", EmitDefaultValue:=False)>
        Private m_Field25 As String

        <DataField("field26")>
        <DataMember(Name:="Field26", EmitDefaultValue:=False)>
        Private m_Field26 As String

        <DataField("field27")>
        <DataMember(Name:="Field27", EmitDefaultValue:=False)>
        Private m_Field27 As String

        <DataField("field28")>
        <DataMember(Name:="Field28", EmitDefaultValue:=False)>
        Private m_Field28 As String

        <DataField("field29")>
        <DataMember(Name:="Field29", EmitDefaultValue:=False)>
        Private m_Field29 As String

        <DataField("field30")>
        <DataMember(Name:="Field30", EmitDefaultValue:=False)>
        Private m_Field30 As String

        <DataField("field31")>
        <DataMember(Name:="Field31", EmitDefaultValue:=False)>
        Private m_Field31 As String

        <DataField("field32")>
        <DataMember(Name:="Field32", EmitDefaultValue:=False)>
        Private m_Field32 As String

        <DataField("field33")>
        <DataMember(Name:="Field33", EmitDefaultValue:=False)>
        Private m_Field33 As String

        <DataField("field34")>
        <DataMember(Name:="Field34", EmitDefaultValue:=False)>
        Private m_Field34 As String

        ''' <summary>
        ''' The property name, field name and wire name all carry the number 35. Keeping all three
        ''' in step is what ties a property to its element in the message.
        ''' </summary>
        <DataField("field35")>
        <DataMember(Name:="Field35", EmitDefaultValue:=False)>
        Private m_Field35 As String

        <DataField("field36")>
        <DataMember(Name:="Field36", EmitDefaultValue:=False)>
        Private m_Field36 As String

        <DataField("field37")>
        <DataMember(Name:="Field37", EmitDefaultValue:=False)>
        Private m_Field37 As String

        <DataField("field38")>
        <DataMember(Name:="Field38", EmitDefaultValue:=False)>
        Private m_Field38 As String

        <DataField("field39")>
        <DataMember(Name:="Field39", EmitDefaultValue:=False)>
        Private m_Field39 As String

        <DataField("field40")>
        <DataMember(Name:="Field40", EmitDefaultValue:=False)>
        Private m_Field40 As String

        <DataField("field41")>
        <DataMember(Name:="Field41", EmitDefaultValue:=False)>
        Private m_Field41 As String

        <DataField("field42")>
        <DataMember(Name:="Field42", EmitDefaultValue:=False)>
        Private m_Field42 As String

        <DataField("field43")>
        <DataMember(Name:="Field43", EmitDefaultValue:=False)>
        Private m_Field43 As String

        <DataField("field44")>
        <DataMember(Name:="Field44", EmitDefaultValue:=False)>
        Private m_Field44 As String

        <DataField("field45")>
        <DataMember(Name:="Field45", EmitDefaultValue:=False)>
        Private m_Field45 As String

        <DataField("field46")>
        <DataMember(Name:="Field46", EmitDefaultValue:=False)>
        Private m_Field46 As String

        <DataField("field47")>
        <DataMember(Name:="Field47", EmitDefaultValue:=False)>
        Private m_Field47 As String

        <DataField("field48")>
        <DataMember(Name:="Field48", EmitDefaultValue:=False)>
        Private m_Field48 As String

        <DataField("field49")>
        <DataMember(Name:="Field49", EmitDefaultValue:=False)>
        Private m_Field49 As String

        ''' <summary>
        ''' Worked example of output order: if Field49 and Field51 hold text and Field50 is blank,
        ''' the message contains Field49 and then Field51, with no element between them.
        ''' </summary>
        <DataField("field50")>
        <DataMember(Name:="Field50", EmitDefaultValue:=False)>
        Private m_Field50 As String

        <DataField("field51")>
        <DataMember(Name:="Field51", EmitDefaultValue:=False)>
        Private m_Field51 As String

        <DataField("field52")>
        <DataMember(Name:="Field52", EmitDefaultValue:=False)>
        Private m_Field52 As String

        <DataField("field53")>
        <DataMember(Name:="Field53", EmitDefaultValue:=False)>
        Private m_Field53 As String

        <DataField("field54")>
        <DataMember(Name:="Field54", EmitDefaultValue:=False)>
        Private m_Field54 As String

        <DataField("field55")>
        <DataMember(Name:="Field55", EmitDefaultValue:=False)>
        Private m_Field55 As String

        <DataField("field56")>
        <DataMember(Name:="Field56", EmitDefaultValue:=False)>
        Private m_Field56 As String

        <DataField("field57")>
        <DataMember(Name:="Field57", EmitDefaultValue:=False)>
        Private m_Field57 As String

        <DataField("field58")>
        <DataMember(Name:="Field58", EmitDefaultValue:=False)>
        Private m_Field58 As String

        <DataField("field59")>
        <DataMember(Name:="Field59", EmitDefaultValue:=False)>
        Private m_Field59 As String

        ''' <summary>
        ''' Every field in the class is a String. Non-text data has to be converted to text by the
        ''' caller before it is stored, and converted back after it is read.
        ''' </summary>
        <DataField("field60")>
        <DataMember(Name:="Field60", EmitDefaultValue:=False)>
        Private m_Field60 As String

        <DataField("field61")>
        <DataMember(Name:="Field61", EmitDefaultValue:=False)>
        Private m_Field61 As String

        <DataField("field62")>
        <DataMember(Name:="Field62", EmitDefaultValue:=False)>
        Private m_Field62 As String

        <DataField("field63")>
        <DataMember(Name:="Field63", EmitDefaultValue:=False)>
        Private m_Field63 As String

        <DataField("field64")>
        <DataMember(Name:="Field64", EmitDefaultValue:=False)>
        Private m_Field64 As String

        <DataField("field65")>
        <DataMember(Name:="Field65", EmitDefaultValue:=False)>
        Private m_Field65 As String

        <DataField("field66")>
        <DataMember(Name:="Field66", EmitDefaultValue:=False)>
        Private m_Field66 As String

        <DataField("field67")>
        <DataMember(Name:="Field67", EmitDefaultValue:=False)>
        Private m_Field67 As String

        <DataField("field68")>
        <DataMember(Name:="Field68", EmitDefaultValue:=False)>
        Private m_Field68 As String

        <DataField("field69")>
        <DataMember(Name:="Field69", EmitDefaultValue:=False)>
        Private m_Field69 As String

        ''' <summary>
        ''' Field70 is the last member before Field71 in the alphabetical wire order, so these two
        ''' are written at the end of this class's members.
        ''' </summary>
        <DataField("field70")>
        <DataMember(Name:="Field70", EmitDefaultValue:=False)>
        Private m_Field70 As String

        ''' <summary>
        ''' Declared with the same attributes as the other fields, so it is omitted from the output
        ''' whenever it is Nothing.
        ''' </summary>
        <DataField("field71")>
        <DataMember(Name:="Field71", EmitDefaultValue:=False)>
        Private m_Field71 As String

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Sets none of the fields, so on a new instance every property returns Nothing until it is
        ''' assigned or the object goes through serialization.
        ''' </summary>
        Public Sub New()
            ' The base constructor is the only setup performed. This constructor is skipped
            ' entirely when an instance is created by deserialization.
            MyBase.New()
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' Returns the field as stored. It can be Nothing on a fresh instance or after an
        ''' assignment of Nothing, and it holds "" only after one of the serialization callbacks has
        ''' run. Callers that compare against "" should allow for Nothing as well.
        ''' </summary>
        Public Property Field01 As String
            Get
                ' The getter returns the stored reference with no trimming and no conversion from
                ' Nothing to "". Whitespace-only text held in the field reads back exactly as
                ' stored until a write clears it.
                Return m_Field01
            End Get
            Set(ByVal Value As String)
                ' The field is passed ByRef together with the property's name as text and the flag
                ' True. Every setter in this class uses the same call shape, with the name text
                ' matching the property it belongs to.
                SetFieldValue(m_Field01, Value, "Field01", True)
            End Set
        End Property

        ''' <summary>
        ''' Every property that follows has the same shape. To add one, change the number in four
        ''' places: the field in Get, the field in Set, the name text in Set, and the property name
        ''' itself.
        ''' </summary>
        Public Property Field02 As String
            Get
                ' Reading never changes state. The value seen here depends only on the last
                ' assignment or on the most recent serialization callback.
                Return m_Field02
            End Get
            Set(ByVal Value As String)
                ' The name text is a plain string, so the compiler does not check it against the
                ' property. Copying this line for a new property without updating the text would
                ' pass the wrong name.
                SetFieldValue(m_Field02, Value, "Field02", True)
            End Set
        End Property

        Public Property Field03 As String
            Get
                Return m_Field03
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field03, Value, "Field03", True)
            End Set
        End Property

        Public Property Field04 As String
            Get
                Return m_Field04
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field04, Value, "Field04", True)
            End Set
        End Property

        Public Property Field05 As String
            Get
                Return m_Field05
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field05, Value, "Field05", True)
            End Set
        End Property

        Public Property Field06 As String
            Get
                Return m_Field06
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field06, Value, "Field06", True)
            End Set
        End Property

        Public Property Field07 As String
            Get
                Return m_Field07
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field07, Value, "Field07", True)
            End Set
        End Property

        Public Property Field08 As String
            Get
                Return m_Field08
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field08, Value, "Field08", True)
            End Set
        End Property

        Public Property Field09 As String
            Get
                Return m_Field09
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field09, Value, "Field09", True)
            End Set
        End Property

        Public Property Field10 As String
            Get
                Return m_Field10
            End Get
            Set(ByVal Value As String)
                ' Worked example: assigning "  " to Field10 stores whatever the setter keeps, but
                ' after a write the getter returns "", because OnSerializingMethod cleared the
                ' field and OnSerializedMethod replaced Nothing with "".
                SetFieldValue(m_Field10, Value, "Field10", True)
            End Set
        End Property

        Public Property Field11 As String
            Get
                ' Before any write or read, this getter can return Nothing. Callers should check
                ' with String.IsNullOrEmpty rather than comparing with "".
                Return m_Field11
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field11, Value, "Field11", True)
            End Set
        End Property

        Public Property Field12 As String
            Get
                Return m_Field12
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field12, Value, "Field12", True)
            End Set
        End Property

        Public Property Field13 As String
            Get
                Return m_Field13
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field13, Value, "Field13", True)
            End Set
        End Property

        Public Property Field14 As String
            Get
                Return m_Field14
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field14, Value, "Field14", True)
            End Set
        End Property

        Public Property Field15 As String
            Get
                Return m_Field15
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field15, Value, "Field15", True)
            End Set
        End Property

        Public Property Field16 As String
            Get
                Return m_Field16
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field16, Value, "Field16", True)
            End Set
        End Property

        Public Property Field17 As String
            Get
                Return m_Field17
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field17, Value, "Field17", True)
            End Set
        End Property

        Public Property Field18 As String
            Get
                Return m_Field18
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field18, Value, "Field18", True)
            End Set
        End Property

        Public Property Field19 As String
            Get
                Return m_Field19
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field19, Value, "Field19", True)
            End Set
        End Property

        Public Property Field20 As String
            Get
                Return m_Field20
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field20, Value, "Field20", True)
            End Set
        End Property

        Public Property Field21 As String
            Get
                Return m_Field21
            End Get
            Set(ByVal Value As String)
                ' The setter always passes the backing field ByRef, so any change SetFieldValue
                ' makes lands on m_Field21 itself rather than on a copy.
                SetFieldValue(m_Field21, Value, "Field21", True)
            End Set
        End Property

        Public Property Field22 As String
            Get
                Return m_Field22
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field22, Value, "Field22", True)
            End Set
        End Property

        Public Property Field23 As String
            Get
                Return m_Field23
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field23, Value, "Field23", True)
            End Set
        End Property

        Public Property Field24 As String
            Get
                Return m_Field24
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field24, Value, "Field24", True)
            End Set
        End Property

        Public Property Field25 As String
            Get
                Return m_Field25
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field25, Value, "Field25", True)
            End Set
        End Property

        Public Property Field26 As String
            Get
                Return m_Field26
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field26, Value, "Field26", True)
            End Set
        End Property

        Public Property Field27 As String
            Get
                Return m_Field27
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field27, Value, "Field27", True)
            End Set
        End Property

        Public Property Field28 As String
            Get
                Return m_Field28
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field28, Value, "Field28", True)
            End Set
        End Property

        Public Property Field29 As String
            Get
                Return m_Field29
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field29, Value, "Field29", True)
            End Set
        End Property

        Public Property Field30 As String
            Get
                Return m_Field30
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field30, Value, "Field30", True)
            End Set
        End Property

        Public Property Field31 As String
            Get
                Return m_Field31
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field31, Value, "Field31", True)
            End Set
        End Property

        Public Property Field32 As String
            Get
                Return m_Field32
            End Get
            Set(ByVal Value As String)
                ' Because the callbacks bypass this setter, values changed during serialization
                ' never go through SetFieldValue. Only assignments made by callers do.
                SetFieldValue(m_Field32, Value, "Field32", True)
            End Set
        End Property

        Public Property Field33 As String
            Get
                Return m_Field33
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field33, Value, "Field33", True)
            End Set
        End Property

        Public Property Field34 As String
            Get
                Return m_Field34
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field34, Value, "Field34", True)
            End Set
        End Property

        Public Property Field35 As String
            Get
                Return m_Field35
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field35, Value, "Field35", True)
            End Set
        End Property

        Public Property Field36 As String
            Get
                Return m_Field36
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field36, Value, "Field36", True)
            End Set
        End Property

        Public Property Field37 As String
            Get
                Return m_Field37
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field37, Value, "Field37", True)
            End Set
        End Property

        Public Property Field38 As String
            Get
                Return m_Field38
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field38, Value, "Field38", True)
            End Set
        End Property

        Public Property Field39 As String
            Get
                Return m_Field39
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field39, Value, "Field39", True)
            End Set
        End Property

        Public Property Field40 As String
            Get
                Return m_Field40
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field40, Value, "Field40", True)
            End Set
        End Property

        Public Property Field41 As String
            Get
                Return m_Field41
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field41, Value, "Field41", True)
            End Set
        End Property

        Public Property Field42 As String
            Get
                Return m_Field42
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field42, Value, "Field42", True)
            End Set
        End Property

        Public Property Field43 As String
            Get
                Return m_Field43
            End Get
            Set(ByVal Value As String)
                ' A value assigned here after a write replaces the "" that OnSerializedMethod
                ' left. The next write blanks it again only if the new value is Nothing or
                ' whitespace.
                SetFieldValue(m_Field43, Value, "Field43", True)
            End Set
        End Property

        Public Property Field44 As String
            Get
                Return m_Field44
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field44, Value, "Field44", True)
            End Set
        End Property

        Public Property Field45 As String
            Get
                Return m_Field45
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field45, Value, "Field45", True)
            End Set
        End Property

        Public Property Field46 As String
            Get
                Return m_Field46
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field46, Value, "Field46", True)
            End Set
        End Property

        Public Property Field47 As String
            Get
                Return m_Field47
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field47, Value, "Field47", True)
            End Set
        End Property

        Public Property Field48 As String
            Get
                Return m_Field48
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field48, Value, "Field48", True)
            End Set
        End Property

        Public Property Field49 As String
            Get
                Return m_Field49
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field49, Value, "Field49", True)
            End Set
        End Property

        Public Property Field50 As String
            Get
                Return m_Field50
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field50, Value, "Field50", True)
            End Set
        End Property

        Public Property Field51 As String
            Get
                Return m_Field51
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field51, Value, "Field51", True)
            End Set
        End Property

        Public Property Field52 As String
            Get
                Return m_Field52
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field52, Value, "Field52", True)
            End Set
        End Property

        Public Property Field53 As String
            Get
                Return m_Field53
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field53, Value, "Field53", True)
            End Set
        End Property

        Public Property Field54 As String
            Get
                Return m_Field54
            End Get
            Set(ByVal Value As String)
                ' Worked example: setting Field54 to "A" and then to Nothing before sending means
                ' the member is omitted, and both sides read "" afterwards.
                SetFieldValue(m_Field54, Value, "Field54", True)
            End Set
        End Property

        Public Property Field55 As String
            Get
                Return m_Field55
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field55, Value, "Field55", True)
            End Set
        End Property

        Public Property Field56 As String
            Get
                Return m_Field56
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field56, Value, "Field56", True)
            End Set
        End Property

        Public Property Field57 As String
            Get
                Return m_Field57
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field57, Value, "Field57", True)
            End Set
        End Property

        Public Property Field58 As String
            Get
                Return m_Field58
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field58, Value, "Field58", True)
            End Set
        End Property

        Public Property Field59 As String
            Get
                Return m_Field59
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field59, Value, "Field59", True)
            End Set
        End Property

        Public Property Field60 As String
            Get
                Return m_Field60
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field60, Value, "Field60", True)
            End Set
        End Property

        Public Property Field61 As String
            Get
                Return m_Field61
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field61, Value, "Field61", True)
            End Set
        End Property

        Public Property Field62 As String
            Get
                Return m_Field62
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field62, Value, "Field62", True)
            End Set
        End Property

        Public Property Field63 As String
            Get
                Return m_Field63
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field63, Value, "Field63", True)
            End Set
        End Property

        Public Property Field64 As String
            Get
                Return m_Field64
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field64, Value, "Field64", True)
            End Set
        End Property

        Public Property Field65 As String
            Get
                Return m_Field65
            End Get
            Set(ByVal Value As String)
                ' The getter and setter refer to m_Field65 and no other field, so a property never
                ' reads or writes a neighbouring field.
                SetFieldValue(m_Field65, Value, "Field65", True)
            End Set
        End Property

        Public Property Field66 As String
            Get
                Return m_Field66
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field66, Value, "Field66", True)
            End Set
        End Property

        Public Property Field67 As String
            Get
                Return m_Field67
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field67, Value, "Field67", True)
            End Set
        End Property

        Public Property Field68 As String
            Get
                Return m_Field68
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field68, Value, "Field68", True)
            End Set
        End Property

        Public Property Field69 As String
            Get
                ' After a round trip, a caller cannot tell whether Field69 was blank, spaces,
                ' Nothing or missing on the sending side. All four come back as "".
                Return m_Field69
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field69, Value, "Field69", True)
            End Set
        End Property

        Public Property Field70 As String
            Get
                Return m_Field70
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field70, Value, "Field70", True)
            End Set
        End Property

        Public Property Field71 As String
            Get
                Return m_Field71
            End Get
            Set(ByVal Value As String)
                ' This is the last property. Any field added after it also needs its property, its
                ' attributes and its lines in all three callbacks, or it will not behave like the
                ' others.
                SetFieldValue(m_Field71, Value, "Field71", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
