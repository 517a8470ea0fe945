' Holds one claim record as twenty-two positional string fields and adds no behaviour beyond
' storing and serializing them. Each public property reads its private backing field directly and
' sends writes through the inherited SetFieldValue, passing the property name and True. Three
' serialization callbacks surround a serialization pass. Before writing, blank or whitespace-only
' values are set to Nothing, so the EmitDefaultValue:=False members are left out. After writing,
' and again after reading, every field that is still Nothing is replaced with String.Empty. Once
' an instance has passed through either of those later callbacks, its properties return strings
' rather than Nothing.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Serializable lets the runtime formatters handle the type, and DataContract opts it into
    ''' data-contract serialization, where only members marked DataMember are written. The Namespace
    ''' URI becomes the XML namespace of the contract, so the writer and the reader of a record must
    ''' agree on it or the members will not match when read.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CorvelExportFileClaimRecord
        Inherits InsObject

#Region "Private Properties"

        ''' <summary>
        ''' The DataMember Name fixes the serialized element as Field01 whatever the private field
        ''' is called, while the lowercase name goes to the separate DataField attribute. With
        ''' EmitDefaultValue:=False, a member holding Nothing, the default for String, is not
        ''' written at all, and the serializing callback relies on this to drop blank values.
        ''' </summary>
        <DataField("field01"), DataMember(Name:="Field01", EmitDefaultValue:=False)>
        Private m_Field01 As String

        <DataField("field02"), DataMember(Name:="Field02", EmitDefaultValue:=False)>
        Private m_Field02 As String

        <DataField("field03"), DataMember(Name:="Field03", EmitDefaultValue:=False)>
        Private m_Field03 As String

        <DataField("field04"), DataMember(Name:="Field04", EmitDefaultValue:=False)>
        Private m_Field04 As String

        <DataField("field05"), DataMember(Name:="Field05", EmitDefaultValue:=False)>
        Private m_Field05 As String

        <DataField("field06"), DataMember(Name:="Field06", EmitDefaultValue:=False)>
        Private m_Field06 As String

        <DataField("field07"), DataMember(Name:="Field07", EmitDefaultValue:=False)>
        Private m_Field07 As String

        <DataField("field08"), DataMember(Name:="Field08", EmitDefaultValue:=False)>
        Private m_Field08 As String

        <DataField("field09"), DataMember(Name:="Field09", EmitDefaultValue:=False)>
        Private m_Field09 As String

        <DataField("field10"), DataMember(Name:="Field10", EmitDefaultValue:=False)>
        Private m_Field10 As String

        <DataField("field11"), DataMember(Name:="Field11", EmitDefaultValue:=False)>
        Private m_Field11 As String

        <DataField("field12"), DataMember(Name:="Field12", EmitDefaultValue:=False)>
        Private m_Field12 As String

        <DataField("field13"), DataMember(Name:="Field13", EmitDefaultValue:=False)>
        Private m_Field13 As String

        <DataField("field14"), DataMember(Name:="Field14", EmitDefaultValue:=False)>
        Private m_Field14 As String

        <DataField("field15"), DataMember(Name:="Field15", EmitDefaultValue:=False)>
        Private m_Field15 As String

        <DataField("field16"), DataMember(Name:="Field16", EmitDefaultValue:=False)>
        Private m_Field16 As String

        <DataField("field17"), DataMember(Name:="Field17", EmitDefaultValue:=False)>
        Private m_Field17 As String

        <DataField("field18"), DataMember(Name:="Field18", EmitDefaultValue:=False)>
        Private m_Field18 As String

        <DataField("field19"), DataMember(Name:="Field19", EmitDefaultValue:=False)>
        Private m_Field19 As String

        <DataField("field20"), DataMember(Name:="Field20", EmitDefaultValue:=False)>
        Private m_Field20 As String

        <DataField("field21"), DataMember(Name:="Field21", EmitDefaultValue:=False)>
        Private m_Field21 As String

        ''' <summary>
        ''' A new field also needs its own line in each of the three callbacks below. A field left
        ''' out of the serializing callback would be written as an empty element when it holds an
        ''' empty string. A field left out of the deserialized callback would stay Nothing when it
        ''' is absent from the input.
        ''' </summary>
        <DataField("field22"), DataMember(Name:="Field22", EmitDefaultValue:=False)>
        Private m_Field22 As String

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Every property in this region follows one pattern. The getter returns the backing field
        ''' as it stands, which can be Nothing on an instance that has never been assigned or
        ''' serialized, because no initial value is given here.
        ''' </summary>
        Public Property Field01() As String
            Get
                Return m_Field01
            End Get
            Set(ByVal Value As String)
                ' Writes go through the inherited SetFieldValue with the backing field, the new
                ' value, the property name and True, not through a plain assignment, so whatever
                ' that helper does on a change applies to every field. The serialization callbacks
                ' below assign the fields directly and so bypass it.
                SetFieldValue(m_Field01, Value, "Field01", True)
            End Set
        End Property

        Public Property Field02() As String
            Get
                Return m_Field02
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field02, Value, "Field02", True)
            End Set
        End Property

        Public Property Field03() As String
            Get
                Return m_Field03
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field03, Value, "Field03", True)
            End Set
        End Property

        Public Property Field04() As String
            Get
                Return m_Field04
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field04, Value, "Field04", True)
            End Set
        End Property

        Public Property Field05() As String
            Get
                Return m_Field05
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field05, Value, "Field05", True)
            End Set
        End Property

        Public Property Field06() As String
            Get
                Return m_Field06
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field06, Value, "Field06", True)
            End Set
        End Property

        Public Property Field07() As String
            Get
                Return m_Field07
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field07, Value, "Field07", True)
            End Set
        End Property

        Public Property Field08() As String
            Get
                Return m_Field08
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field08, Value, "Field08", True)
            End Set
        End Property

        Public Property Field09() As String
            Get
                Return m_Field09
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field09, Value, "Field09", True)
            End Set
        End Property

        Public Property Field10() As String
            Get
                Return m_Field10
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field10, Value, "Field10", True)
            End Set
        End Property

        Public Property Field11() As String
            Get
                Return m_Field11
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field11, Value, "Field11", True)
            End Set
        End Property

        Public Property Field12() As String
            Get
                Return m_Field12
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field12, Value, "Field12", True)
            End Set
        End Property

        Public Property Field13() As String
            Get
                Return m_Field13
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field13, Value, "Field13", True)
            End Set
        End Property

        Public Property Field14() As String
            Get
                Return m_Field14
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field14, Value, "Field14", True)
            End Set
        End Property

        Public Property Field15() As String
            Get
                Return m_Field15
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field15, Value, "Field15", True)
            End Set
        End Property

        Public Property Field16() As String
            Get
                Return m_Field16
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field16, Value, "Field16", True)
            End Set
        End Property

        Public Property Field17() As String
            Get
                Return m_Field17
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field17, Value, "Field17", True)
            End Set
        End Property

        Public Property Field18() As String
            Get
                Return m_Field18
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field18, Value, "Field18", True)
            End Set
        End Property

        Public Property Field19() As String
            Get
                Return m_Field19
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field19, Value, "Field19", True)
            End Set
        End Property

        Public Property Field20() As String
            Get
                Return m_Field20
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field20, Value, "Field20", True)
            End Set
        End Property

        Public Property Field21() As String
            Get
                Return m_Field21
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field21, Value, "Field21", True)
            End Set
        End Property

        Public Property Field22() As String
            Get
                Return m_Field22
            End Get
            Set(ByVal Value As String)
                ' The name string passed here must match the property itself; a block copied for a
                ' new field without updating it would pass the wrong name to SetFieldValue.
                SetFieldValue(m_Field22, Value, "Field22", True)
            End Set
        End Property

#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' Runs just before the instance is written. Clearing blank values to Nothing makes them
        ''' equal the String default, so with EmitDefaultValue:=False they are omitted instead of
        ''' appearing as empty elements. This changes the live object, which is why
        ''' OnSerializedMethod has to put strings back afterwards.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace matches Nothing, an empty string, and text made only of spaces or
            ' tabs. For example, Field01 = "   " becomes Nothing here, is skipped in the output,
            ' and after the write reads back as String.Empty rather than the three spaces it held.
            If String.IsNullOrWhiteSpace(m_Field01) Then m_Field01 = Nothing
            If String.IsNullOrWhiteSpace(m_Field02) Then m_Field02 = Nothing
            If String.IsNullOrWhiteSpace(m_Field03) Then m_Field03 = Nothing
            If String.IsNullOrWhiteSpace(m_Field04) Then m_Field04 = Nothing
            If String.IsNullOrWhiteSpace(m_Field05) Then m_Field05 = Nothing
            If String.IsNullOrWhiteSpace(m_Field06) Then m_Field06 = Nothing
            If String.IsNullOrWhiteSpace(m_Field07) Then m_Field07 = Nothing
            If String.IsNullOrWhiteSpace(m_Field08) Then m_Field08 = Nothing
            If String.IsNullOrWhiteSpace(m_Field09) Then m_Field09 = Nothing
            If String.IsNullOrWhiteSpace(m_Field10) Then m_Field10 = Nothing
            If String.IsNullOrWhiteSpace(m_Field11) Then m_Field11 = Nothing
            If String.IsNullOrWhiteSpace(m_Field12) Then m_Field12 = Nothing
            If String.IsNullOrWhiteSpace(m_Field13) Then m_Field13 = Nothing
            If String.IsNullOrWhiteSpace(m_Field14) Then m_Field14 = Nothing
            If String.IsNullOrWhiteSpace(m_Field15) Then m_Field15 = Nothing
            If String.IsNullOrWhiteSpace(m_Field16) Then m_Field16 = Nothing
            If String.IsNullOrWhiteSpace(m_Field17) Then m_Field17 = Nothing
            If String.IsNullOrWhiteSpace(m_Field18) Then m_Field18 = Nothing
            If String.IsNullOrWhiteSpace(m_Field19) Then m_Field19 = Nothing
            If String.IsNullOrWhiteSpace(m_Field20) Then m_Field20 = Nothing
            If String.IsNullOrWhiteSpace(m_Field21) Then m_Field21 = Nothing
            ' The fields run from m_Field01 to m_Field22 in order, and the two callbacks below
            ' repeat the same list.
            If String.IsNullOrWhiteSpace(m_Field22) Then m_Field22 = Nothing

        End Sub

        ''' <summary>
        ''' Runs after the write finishes and turns every Nothing back into String.Empty, so callers
        ''' see strings again. Whitespace-only values cleared in the previous step come back empty,
        ''' not as their original text. If the write throws before completing, this callback is not
        ''' reached and those fields stay Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_Field01 Is Nothing) Then m_Field01 = String.Empty
            If (m_Field02 Is Nothing) Then m_Field02 = String.Empty
            If (m_Field03 Is Nothing) Then m_Field03 = String.Empty
            If (m_Field04 Is Nothing) Then m_Field04 = String.Empty
            If (m_Field05 Is Nothing) Then m_Field05 = String.Empty
            If (m_Field06 Is Nothing) Then m_Field06 = String.Empty
            If (m_Field07 Is Nothing) Then m_Field07 = String.Empty
            If (m_Field08 Is Nothing) Then m_Field08 = String.Empty
            If (m_Field09 Is Nothing) Then m_Field09 = String.Empty
            If (m_Field10 Is Nothing) Then m_Field10 = String.Empty
            If (m_Field11 Is Nothing) Then m_Field11 = String.Empty
            If (m_Field12 Is Nothing) Then m_Field12 = String.Empty
            If (m_Field13 Is Nothing) Then m_Field13 = String.Empty
            If (m_Field14 Is Nothing) Then m_Field14 = String.Empty
            If (m_Field15 Is Nothing) Then m_Field15 = String.Empty
            If (m_Field16 Is Nothing) Then m_Field16 = String.Empty
            If (m_Field17 Is Nothing) Then m_Field17 = String.Empty
            If (m_Field18 Is Nothing) Then m_Field18 = String.Empty
            If (m_Field19 Is Nothing) Then m_Field19 = String.Empty
            If (m_Field20 Is Nothing) Then m_Field20 = String.Empty
            If (m_Field21 Is Nothing) Then m_Field21 = String.Empty
            If (m_Field22 Is Nothing) Then m_Field22 = String.Empty

        End Sub

        ''' <summary>
        ''' Runs after reading. The serializer leaves a member that is missing from the input as
        ''' Nothing, and a record written by this class omits every blank field. This step replaces
        ''' those Nothing values with String.Empty, so the properties return a string on a
        ''' deserialized record.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A value present in the input is kept as read, including whitespace sent by another
            ' writer; only Nothing is replaced.
            If (m_Field01 Is Nothing) Then m_Field01 = String.Empty
            If (m_Field02 Is Nothing) Then m_Field02 = String.Empty
            If (m_Field03 Is Nothing) Then m_Field03 = String.Empty
            If (m_Field04 Is Nothing) Then m_Field04 = String.Empty
            If (m_Field05 Is Nothing) Then m_Field05 = String.Empty
            If (m_Field06 Is Nothing) Then m_Field06 = String.Empty
            If (m_Field07 Is Nothing) Then m_Field07 = String.Empty
            If (m_Field08 Is Nothing) Then m_Field08 = String.Empty
            If (m_Field09 Is Nothing) Then m_Field09 = String.Empty
            If (m_Field10 Is Nothing) Then m_Field10 = String.Empty
            If (m_Field11 Is Nothing) Then m_Field11 = String.Empty
            If (m_Field12 Is Nothing) Then m_Field12 = String.Empty
            If (m_Field13 Is Nothing) Then m_Field13 = String.Empty
            If (m_Field14 Is Nothing) Then m_Field14 = String.Empty
            If (m_Field15 Is Nothing) Then m_Field15 = String.Empty
            If (m_Field16 Is Nothing) Then m_Field16 = String.Empty
            If (m_Field17 Is Nothing) Then m_Field17 = String.Empty
            If (m_Field18 Is Nothing) Then m_Field18 = String.Empty
            If (m_Field19 Is Nothing) Then m_Field19 = String.Empty
            If (m_Field20 Is Nothing) Then m_Field20 = String.Empty
            If (m_Field21 Is Nothing) Then m_Field21 = String.Empty
            If (m_Field22 Is Nothing) Then m_Field22 = String.Empty

        End Sub
#End Region

    End Class
End Namespace
