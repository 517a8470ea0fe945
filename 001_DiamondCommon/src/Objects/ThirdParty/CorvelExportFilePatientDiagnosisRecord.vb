' Holds one flat record of thirty-five free-form string columns plus a Boolean ICD9 flag, and
' moves it between client and service stack through data-contract serialization. Each public
' property reads its private field directly and writes through the inherited SetFieldValue. Three
' serializer callbacks work on the same thirty-five string fields in a fixed order. Before
' writing, blank values become Nothing so that EmitDefaultValue:=False leaves them out of the
' payload. After writing, and again after reading, any Nothing becomes String.Empty. So after any
' serialization or deserialization pass the string fields hold String.Empty rather than Nothing,
' and the wire carries only non-blank values.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Diamond Object CorvelExportFilePatientDiagnosisRecord
    ''' </summary>
    <Serializable> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CorvelExportFilePatientDiagnosisRecord
        Inherits InsObject

        ''' <summary>
        ''' Each string column is declared the same way. The DataMember Name is the member name on
        ''' the wire, and EmitDefaultValue:=False makes the DataContractSerializer skip the member
        ''' while it holds Nothing; that is why OnSerializingMethod sets blank values to Nothing
        ''' first. An empty string is not the default for String, so without that step it would
        ''' still be written. The lowercase DataField argument is a separate name from the wire
        ''' name. Renaming a column therefore means changing both attributes, the property, its name
        ''' literal and the callback entries together.
        ''' </summary>
        <DataMember(Name:="Field01", EmitDefaultValue:=False)> _
        <DataField("field01")> _
        Private m_Field01 As String
        ''' <summary>
        ''' Field02 through Field35 repeat the Field01 pattern. A new column needs a field here, a
        ''' property and an entry in all three serializer callbacks. Without those entries it would
        ''' keep Nothing or whitespace where its siblings hold String.Empty.
        ''' </summary>
        <DataMember(Name:="Field02", EmitDefaultValue:=False)> _
        <DataField("field02")> _
        Private m_Field02 As String
        <DataMember(Name:="Field03", EmitDefaultValue:=False)> _
        <DataField("field03")> _
        Private m_Field03 As String
        ''' <summary>
        ''' The payload uses the DataMember Name, not the field name, so the private m_ names can
        ''' change without affecting the wire. Changing a Name breaks exchange with any peer still
        ''' expecting the old member name.
        ''' </summary>
        <DataMember(Name:="Field04", EmitDefaultValue:=False)> _
        <DataField("field04")> _
        Private m_Field04 As String
        <DataMember(Name:="Field05", EmitDefaultValue:=False)> _
        <DataField("field05")> _
        Private m_Field05 As String
        <DataMember(Name:="Field06", EmitDefaultValue:=False)> _
        <DataField("field06")> _
        Private m_Field06 As String
        <DataMember(Name:="Field07", EmitDefaultValue:=False)> _
        <DataField("field07")> _
        Private m_Field07 As String
        <DataMember(Name:="Field08", EmitDefaultValue:=False)> _
        <DataField("field08")> _
        Private m_Field08 As String
        <DataMember(Name:="Field09", EmitDefaultValue:=False)> _
        <DataField("field09")> _
        Private m_Field09 As String
        <DataMember(Name:="Field10", EmitDefaultValue:=False)> _
        <DataField("field10")> _
        Private m_Field10 As String
        <DataMember(Name:="Field11", EmitDefaultValue:=False)> _
        <DataField("field11")> _
        Private m_Field11 As String
        <DataMember(Name:="Field12", EmitDefaultValue:=False)> _
        <DataField("field12")> _
        Private m_Field12 As String
        <DataMember(Name:="Field13", EmitDefaultValue:=False)> _
        <DataField("field13")> _
        Private m_Field13 As String
        <DataMember(Name:="Field14", EmitDefaultValue:=False)> _
        <DataField("field14")> _
        Private m_Field14 As String
        <DataMember(Name:="Field15", EmitDefaultValue:=False)> _
        <DataField("field15")> _
        Private m_Field15 As String
        <DataMember(Name:="Field16", EmitDefaultValue:=False)> _
        <DataField("field16")> _
        Private m_Field16 As String
        <DataMember(Name:="Field17", EmitDefaultValue:=False)> _
        <DataField("field17")> _
        Private m_Field17 As String
        <DataMember(Name:="Field18", EmitDefaultValue:=False)> _
        <DataField("field18")> _
        Private m_Field18 As String
        <DataMember(Name:="Field19", EmitDefaultValue:=False)> _
        <DataField("field19")> _
        Private m_Field19 As String
        <DataMember(Name:="Field20", EmitDefaultValue:=False)> _
        <DataField("field20")> _
        Private m_Field20 As String
        <DataMember(Name:="Field21", EmitDefaultValue:=False)> _
        <DataField("field21")> _
        Private m_Field21 As String
        <DataMember(Name:="Field22", EmitDefaultValue:=False)> _
        <DataField("field22")> _
        Private m_Field22 As String
        <DataMember(Name:="Field23", EmitDefaultValue:=False)> _
        <DataField("field23")> _
        Private m_Field23 As String
        <DataMember(Name:="Field24", EmitDefaultValue:=False)> _
        <DataField("field24")> _
        Private m_Field24 As String
        <DataMember(Name:="Field25", EmitDefaultValue:=False)> _
        <DataField("field25")> _
        Private m_Field25 As String
        <DataMember(Name:="Field26", EmitDefaultValue:=False)> _
        <DataField("field26")> _
        Private m_Field26 As String
        <DataMember(Name:="Field27", EmitDefaultValue:=False)> _
        <DataField("field27")> _
        Private m_Field27 As String
        <DataMember(Name:="Field28", EmitDefaultValue:=False)> _
        <DataField("field28")> _
        Private m_Field28 As String
        <DataMember(Name:="Field29", EmitDefaultValue:=False)> _
        <DataField("field29")> _
        Private m_Field29 As String
        <DataMember(Name:="Field30", EmitDefaultValue:=False)> _
        <DataField("field30")> _
        Private m_Field30 As String
        <DataMember(Name:="Field31", EmitDefaultValue:=False)> _
        <DataField("field31")> _
        Private m_Field31 As String
        <DataMember(Name:="Field32", EmitDefaultValue:=False)> _
        <DataField("field32")> _
        Private m_Field32 As String
        <DataMember(Name:="Field33", EmitDefaultValue:=False)> _
        <DataField("field33")> _
        Private m_Field33 As String
        <DataMember(Name:="Field34", EmitDefaultValue:=False)> _
        <DataField("field34")> _
        Private m_Field34 As String
        ''' <summary>
        ''' Field35 is the last string column, and the callbacks below handle exactly Field01 to
        ''' Field35. The numbering here and there must stay in step.
        ''' </summary>
        <DataMember(Name:="Field35", EmitDefaultValue:=False)> _
        <DataField("field35")> _
        Private m_Field35 As String
        ''' <summary>
        ''' ICD9 is the only non-string member, and none of the three callbacks touches it. With
        ''' EmitDefaultValue:=False a False value is left out of the payload. On reading, the
        ''' serializer does not run a constructor, so a missing member leaves the field at its
        ''' default, False. False and absent therefore mean the same thing on the wire, and only
        ''' True is ever written.
        ''' </summary>
        <DataMember(Name:="ICD9", EmitDefaultValue:=False)> _
        <DataField("ICD9")> _
        Private m_ICD9 As Boolean

        ''' <summary>
        ''' Getters return the stored field as is, with no trimming or null check. Callers see
        ''' whatever the setter or a callback last stored.
        ''' </summary>
        Public Property Field01 As String
            Get
                Return Me.m_Field01
            End Get
            Set(ByVal value As String)
                ' The setter never assigns the field itself. It passes the field, the new value,
                ' the property name and True to the inherited SetFieldValue, which must do the
                ' storing. The callbacks further down write the fields directly and do not go
                ' through this path, so whatever SetFieldValue does on a change does not happen
                ' when they blank or restore a value.
                SetFieldValue(Of String)(Me.m_Field01, value, "Field01", True)
            End Set
        End Property

        Public Property Field02 As String
            Get
                Return Me.m_Field02
            End Get
            Set(ByVal value As String)
                ' Every setter passes its own property name as a string literal. When copying a
                ' property, update that literal too, or SetFieldValue receives the name of a
                ' different property.
                SetFieldValue(Of String)(Me.m_Field02, value, "Field02", True)
            End Set
        End Property

        Public Property Field03 As String
            Get
                Return Me.m_Field03
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field03, value, "Field03", True)
            End Set
        End Property

        Public Property Field04 As String
            Get
                Return Me.m_Field04
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field04, value, "Field04", True)
            End Set
        End Property

        Public Property Field05 As String
            Get
                Return Me.m_Field05
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field05, value, "Field05", True)
            End Set
        End Property

        Public Property Field06 As String
            Get
                Return Me.m_Field06
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field06, value, "Field06", True)
            End Set
        End Property

        Public Property Field07 As String
            Get
                Return Me.m_Field07
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field07, value, "Field07", True)
            End Set
        End Property

        Public Property Field08 As String
            Get
                Return Me.m_Field08
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field08, value, "Field08", True)
            End Set
        End Property

        Public Property Field09 As String
            Get
                Return Me.m_Field09
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field09, value, "Field09", True)
            End Set
        End Property

        Public Property Field10 As String
            Get
                Return Me.m_Field10
            End Get
            Set(ByVal value As String)
                ' No property checks length or content. Any string, including Nothing or
                ' whitespace, is passed on to SetFieldValue as given.
                SetFieldValue(Of String)(Me.m_Field10, value, "Field10", True)
            End Set
        End Property

        Public Property Field11 As String
            Get
                Return Me.m_Field11
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field11, value, "Field11", True)
            End Set
        End Property

        Public Property Field12 As String
            Get
                Return Me.m_Field12
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field12, value, "Field12", True)
            End Set
        End Property

        Public Property Field13 As String
            Get
                Return Me.m_Field13
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field13, value, "Field13", True)
            End Set
        End Property

        Public Property Field14 As String
            Get
                Return Me.m_Field14
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field14, value, "Field14", True)
            End Set
        End Property

        Public Property Field15 As String
            Get
                Return Me.m_Field15
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field15, value, "Field15", True)
            End Set
        End Property

        Public Property Field16 As String
            Get
                Return Me.m_Field16
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field16, value, "Field16", True)
            End Set
        End Property

        Public Property Field17 As String
            Get
                Return Me.m_Field17
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field17, value, "Field17", True)
            End Set
        End Property

        Public Property Field18 As String
            Get
                Return Me.m_Field18
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field18, value, "Field18", True)
            End Set
        End Property

        Public Property Field19 As String
            Get
                Return Me.m_Field19
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field19, value, "Field19", True)
            End Set
        End Property

        Public Property Field20 As String
            Get
                Return Me.m_Field20
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field20, value, "Field20", True)
            End Set
        End Property

        Public Property Field21 As String
            Get
                Return Me.m_Field21
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field21, value, "Field21", True)
            End Set
        End Property

        Public Property Field22 As String
            Get
                Return Me.m_Field22
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field22, value, "Field22", True)
            End Set
        End Property

        Public Property Field23 As String
            Get
                Return Me.m_Field23
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field23, value, "Field23", True)
            End Set
        End Property

        Public Property Field24 As String
            Get
                Return Me.m_Field24
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field24, value, "Field24", True)
            End Set
        End Property

        Public Property Field25 As String
            Get
                Return Me.m_Field25
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field25, value, "Field25", True)
            End Set
        End Property

        Public Property Field26 As String
            Get
                Return Me.m_Field26
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field26, value, "Field26", True)
            End Set
        End Property

        Public Property Field27 As String
            Get
                Return Me.m_Field27
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field27, value, "Field27", True)
            End Set
        End Property

        Public Property Field28 As String
            Get
                Return Me.m_Field28
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field28, value, "Field28", True)
            End Set
        End Property

        Public Property Field29 As String
            Get
                Return Me.m_Field29
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field29, value, "Field29", True)
            End Set
        End Property

        Public Property Field30 As String
            Get
                Return Me.m_Field30
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field30, value, "Field30", True)
            End Set
        End Property

        Public Property Field31 As String
            Get
                Return Me.m_Field31
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field31, value, "Field31", True)
            End Set
        End Property

        Public Property Field32 As String
            Get
                Return Me.m_Field32
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field32, value, "Field32", True)
            End Set
        End Property

        Public Property Field33 As String
            Get
                Return Me.m_Field33
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field33, value, "Field33", True)
            End Set
        End Property

        Public Property Field34 As String
            Get
                Return Me.m_Field34
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field34, value, "Field34", True)
            End Set
        End Property

        Public Property Field35 As String
            Get
                Return Me.m_Field35
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Field35, value, "Field35", True)
            End Set
        End Property

        Public Property ICD9 As Boolean
            Get
                Return Me.m_ICD9
            End Get
            Set(ByVal value As Boolean)
                ' The Boolean setter uses the same SetFieldValue path as the strings, with Of
                ' Boolean. Unlike them, no callback adjusts this value, so it is serialized
                ' exactly as set.
                SetFieldValue(Of Boolean)(Me.m_ICD9, value, "ICD9", True)
            End Set
        End Property
        ''' <summary>
        '''   Called by the serializer just before serialization happens so that you
        '''   can make any last changes to the data before it gets transmitted to
        '''   the service stack.
        ''' </summary>
        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The serializer calls this before writing. Each string that is Nothing, empty or only
            ' whitespace is set to Nothing, and its EmitDefaultValue:=False then omits the member
            ' from the output. Example: with Field01 = "A", Field02 = "" and Field03 = "   ", only
            ' Field01 is written; Field02 and Field03 are left out. The fields are changed on the
            ' live object being serialized, directly rather than through the properties.
            ' OnSerializedMethod relies on this exact set of changes to put the object back.
            If String.IsNullOrWhiteSpace(Me.m_Field01) Then
                ' The value must be Nothing rather than String.Empty. String.Empty is not the
                ' default for String, so EmitDefaultValue:=False would still write it.
                Me.m_Field01 = Nothing
            End If
            ' Non-blank values are left untouched, including spaces around real text: " X " is
            ' written as " X ". Only fully blank strings are dropped.
            If String.IsNullOrWhiteSpace(Me.m_Field02) Then
                Me.m_Field02 = Nothing
            End If
            ' This method changes the instance itself. Another thread reading a property while
            ' serialization is under way can therefore see Nothing in place of an empty string
            ' until OnSerializedMethod runs.
            If String.IsNullOrWhiteSpace(Me.m_Field03) Then
                Me.m_Field03 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field04) Then
                Me.m_Field04 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field05) Then
                Me.m_Field05 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field06) Then
                Me.m_Field06 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field07) Then
                Me.m_Field07 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field08) Then
                Me.m_Field08 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field09) Then
                Me.m_Field09 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field10) Then
                Me.m_Field10 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field11) Then
                Me.m_Field11 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field12) Then
                Me.m_Field12 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field13) Then
                Me.m_Field13 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field14) Then
                Me.m_Field14 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field15) Then
                Me.m_Field15 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field16) Then
                Me.m_Field16 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field17) Then
                Me.m_Field17 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field18) Then
                Me.m_Field18 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field19) Then
                Me.m_Field19 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field20) Then
                Me.m_Field20 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field21) Then
                Me.m_Field21 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field22) Then
                Me.m_Field22 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field23) Then
                Me.m_Field23 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field24) Then
                Me.m_Field24 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field25) Then
                Me.m_Field25 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field26) Then
                Me.m_Field26 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field27) Then
                Me.m_Field27 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field28) Then
                Me.m_Field28 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field29) Then
                Me.m_Field29 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field30) Then
                Me.m_Field30 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field31) Then
                Me.m_Field31 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field32) Then
                Me.m_Field32 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field33) Then
                Me.m_Field33 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field34) Then
                Me.m_Field34 = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Field35) Then
                ' ICD9 needs no step here. A Boolean cannot be blank, and False is already its
                ' default, which EmitDefaultValue:=False omits.
                Me.m_Field35 = Nothing
            End If
        End Sub

        ''' <summary>
        '''   Called by the serializer right after serialization 
        ''' </summary>
        <OnSerialized> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after the output has been written and undoes the blanking done by
            ' OnSerializingMethod on the same object, so the caller's instance is not left holding
            ' Nothing. It restores String.Empty, not the original text, so serializing changes a
            ' field that held whitespace. Example: Field03 = "   " becomes Nothing before writing
            ' and String.Empty here, while Field01 = "A" is untouched by both steps. The context
            ' argument is not used by any of the three callbacks; they behave the same for every
            ' StreamingContext.
            If Me.m_Field01 Is Nothing Then
                ' A field that was already Nothing before serialization also ends up as
                ' String.Empty here. This step cannot tell it apart from a field that
                ' OnSerializingMethod blanked.
                Me.m_Field01 = String.Empty
            End If
            If Me.m_Field02 Is Nothing Then
                Me.m_Field02 = String.Empty
            End If
            If Me.m_Field03 Is Nothing Then
                Me.m_Field03 = String.Empty
            End If
            If Me.m_Field04 Is Nothing Then
                Me.m_Field04 = String.Empty
            End If
            If Me.m_Field05 Is Nothing Then
                Me.m_Field05 = String.Empty
            End If
            If Me.m_Field06 Is Nothing Then
                Me.m_Field06 = String.Empty
            End If
            ' Only Nothing is tested here, not whitespace. After OnSerializingMethod no field can
            ' hold a blank string that is not Nothing.
            If Me.m_Field07 Is Nothing Then
                Me.m_Field07 = String.Empty
            End If
            If Me.m_Field08 Is Nothing Then
                Me.m_Field08 = String.Empty
            End If
            If Me.m_Field09 Is Nothing Then
                Me.m_Field09 = String.Empty
            End If
            If Me.m_Field10 Is Nothing Then
                Me.m_Field10 = String.Empty
            End If
            If Me.m_Field11 Is Nothing Then
                Me.m_Field11 = String.Empty
            End If
            If Me.m_Field12 Is Nothing Then
                Me.m_Field12 = String.Empty
            End If
            If Me.m_Field13 Is Nothing Then
                Me.m_Field13 = String.Empty
            End If
            If Me.m_Field14 Is Nothing Then
                Me.m_Field14 = String.Empty
            End If
            If Me.m_Field15 Is Nothing Then
                Me.m_Field15 = String.Empty
            End If
            If Me.m_Field16 Is Nothing Then
                Me.m_Field16 = String.Empty
            End If
            If Me.m_Field17 Is Nothing Then
                Me.m_Field17 = String.Empty
            End If
            If Me.m_Field18 Is Nothing Then
                Me.m_Field18 = String.Empty
            End If
            If Me.m_Field19 Is Nothing Then
                Me.m_Field19 = String.Empty
            End If
            If Me.m_Field20 Is Nothing Then
                Me.m_Field20 = String.Empty
            End If
            If Me.m_Field21 Is Nothing Then
                Me.m_Field21 = String.Empty
            End If
            If Me.m_Field22 Is Nothing Then
                Me.m_Field22 = String.Empty
            End If
            If Me.m_Field23 Is Nothing Then
                Me.m_Field23 = String.Empty
            End If
            If Me.m_Field24 Is Nothing Then
                Me.m_Field24 = String.Empty
            End If
            If Me.m_Field25 Is Nothing Then
                Me.m_Field25 = String.Empty
            End If
            If Me.m_Field26 Is Nothing Then
                Me.m_Field26 = String.Empty
            End If
            If Me.m_Field27 Is Nothing Then
                Me.m_Field27 = String.Empty
            End If
            If Me.m_Field28 Is Nothing Then
                Me.m_Field28 = String.Empty
            End If
            If Me.m_Field29 Is Nothing Then
                Me.m_Field29 = String.Empty
            End If
            If Me.m_Field30 Is Nothing Then
                Me.m_Field30 = String.Empty
            End If
            If Me.m_Field31 Is Nothing Then
                Me.m_Field31 = String.Empty
            End If
            If Me.m_Field32 Is Nothing Then
                Me.m_Field32 = String.Empty
            End If
            If Me.m_Field33 Is Nothing Then
                Me.m_Field33 = String.Empty
            End If
            If Me.m_Field34 Is Nothing Then
                Me.m_Field34 = String.Empty
            End If
            If Me.m_Field35 Is Nothing Then
                ' The fields here must be the same thirty-five as in OnSerializingMethod. A field
                ' blanked there but missing here would stay Nothing on the sender after every
                ' write.
                Me.m_Field35 = String.Empty
            End If
        End Sub

        ''' <summary>
        '''   Called by the serializer right after deserialization 
        ''' </summary>
        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Runs on the receiving side once all members present in the payload have been read.
            ' Members that were omitted because they were blank on the sender were never assigned,
            ' so they are still Nothing. This method fills them with String.Empty, so the received
            ' object matches what the sender holds after OnSerializedMethod.
            If Me.m_Field01 Is Nothing Then
                ' A full round trip: a sender with Field01 = "A", Field02 = Nothing and Field03 =
                ' "   " produces a payload carrying Field01 only. The receiver ends with "A", ""
                ' and "". Nothing, empty and whitespace all arrive as String.Empty.
                Me.m_Field01 = String.Empty
            End If
            If Me.m_Field02 Is Nothing Then
                Me.m_Field02 = String.Empty
            End If
            If Me.m_Field03 Is Nothing Then
                Me.m_Field03 = String.Empty
            End If
            If Me.m_Field04 Is Nothing Then
                Me.m_Field04 = String.Empty
            End If
            If Me.m_Field05 Is Nothing Then
                Me.m_Field05 = String.Empty
            End If
            If Me.m_Field06 Is Nothing Then
                Me.m_Field06 = String.Empty
            End If
            If Me.m_Field07 Is Nothing Then
                Me.m_Field07 = String.Empty
            End If
            If Me.m_Field08 Is Nothing Then
                Me.m_Field08 = String.Empty
            End If
            If Me.m_Field09 Is Nothing Then
                Me.m_Field09 = String.Empty
            End If
            If Me.m_Field10 Is Nothing Then
                Me.m_Field10 = String.Empty
            End If
            If Me.m_Field11 Is Nothing Then
                Me.m_Field11 = String.Empty
            End If
            If Me.m_Field12 Is Nothing Then
                Me.m_Field12 = String.Empty
            End If
            If Me.m_Field13 Is Nothing Then
                Me.m_Field13 = String.Empty
            End If
            If Me.m_Field14 Is Nothing Then
                Me.m_Field14 = String.Empty
            End If
            ' A payload that carries an explicit empty or whitespace value, from a sender that did
            ' not run the blanking step, is kept as received. Only Nothing is replaced here.
            If Me.m_Field15 Is Nothing Then
                Me.m_Field15 = String.Empty
            End If
            If Me.m_Field16 Is Nothing Then
                Me.m_Field16 = String.Empty
            End If
            If Me.m_Field17 Is Nothing Then
                Me.m_Field17 = String.Empty
            End If
            If Me.m_Field18 Is Nothing Then
                Me.m_Field18 = String.Empty
            End If
            If Me.m_Field19 Is Nothing Then
                Me.m_Field19 = String.Empty
            End If
            If Me.m_Field20 Is Nothing Then
                Me.m_Field20 = String.Empty
            End If
            If Me.m_Field21 Is Nothing Then
                Me.m_Field21 = String.Empty
            End If
            If Me.m_Field22 Is Nothing Then
                Me.m_Field22 = String.Empty
            End If
            If Me.m_Field23 Is Nothing Then
                Me.m_Field23 = String.Empty
            End If
            If Me.m_Field24 Is Nothing Then
                Me.m_Field24 = String.Empty
            End If
            If Me.m_Field25 Is Nothing Then
                Me.m_Field25 = String.Empty
            End If
            If Me.m_Field26 Is Nothing Then
                Me.m_Field26 = String.Empty
            End If
            If Me.m_Field27 Is Nothing Then
                Me.m_Field27 = String.Empty
            End If
            If Me.m_Field28 Is Nothing Then
                Me.m_Field28 = String.Empty
            End If
            If Me.m_Field29 Is Nothing Then
                Me.m_Field29 = String.Empty
            End If
            If Me.m_Field30 Is Nothing Then
                Me.m_Field30 = String.Empty
            End If
            If Me.m_Field31 Is Nothing Then
                Me.m_Field31 = String.Empty
            End If
            If Me.m_Field32 Is Nothing Then
                Me.m_Field32 = String.Empty
            End If
            If Me.m_Field33 Is Nothing Then
                Me.m_Field33 = String.Empty
            End If
            If Me.m_Field34 Is Nothing Then
                Me.m_Field34 = String.Empty
            End If
            If Me.m_Field35 Is Nothing Then
                ' As in the other two callbacks, ICD9 is not listed. A missing ICD9 member
                ' deserializes as False with no help from this method.
                Me.m_Field35 = String.Empty
            End If
        End Sub
    End Class

End Namespace
