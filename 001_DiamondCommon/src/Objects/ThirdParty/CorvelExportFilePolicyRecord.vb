' Holds one fixed record of twenty-four string columns, Field01 through Field24, built on the
' inherited InsObject base. Reads come straight from the private m_ fields; writes go through the
' inherited SetFieldValue with the backing field, the new value and the property name. Serializers
' work on the m_ fields themselves, which carry the DataMember names, so they bypass the setters.
' Three callbacks share those fields in a fixed order. Blank values are nulled just before writing
' so they are omitted, then refilled with String.Empty just after writing, and any field still
' Nothing after reading is set to String.Empty.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
	''' <summary>
	''' Serializable opts the type into formatter-based serialization of all its fields.
	''' DataContract switches data-contract serializers to opt-in mode, so only the m_ fields marked
	''' DataMember take part there. In both modes the OnSerializing, OnSerialized and OnDeserialized
	''' methods below are invoked.
	''' </summary>
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class CorvelExportFilePolicyRecord
		Inherits InsObject

		''' <summary>
		''' The constructor is empty, so a freshly created record has every column as Nothing, not
		''' String.Empty. A column stays Nothing until it is assigned or passes through one of the
		''' callbacks below, so any getter on a new instance can return Nothing.
		''' </summary>
		Public Sub New()

		End Sub

		''' <summary>
		''' This is the pattern for all twenty-four properties. The accessors do not collapse blank
		''' values themselves; OnSerializingMethod does that, and only at serialization time. The
		''' string "Field01" handed to SetFieldValue is a plain literal, so renaming the property
		''' without editing it leaves the old name being passed.
		''' </summary>
		Public Property Field01 As String
			Get
				Return Me.m_Field01
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field01, value, "Field01")
			End Set
		End Property
		''' <summary>
		''' With EmitDefaultValue False, a member equal to its type's default is not written, and
		''' for String that default is Nothing. Only fields that OnSerializingMethod has nulled
		''' therefore disappear from the output; an empty string left in place would still appear as
		''' an empty value. The Name fixes the serialized name as Field01, independent of the m_
		''' prefix, so renaming the field leaves the contract alone but editing this Name changes
		''' it.
		''' </summary>
		<DataMember([Name]:="Field01", EmitDefaultValue:=False)>
		<DataField("field01")>
		Dim m_Field01 As String

		Public Property Field02 As String
			Get
				Return Me.m_Field02
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field02, value, "Field02")
			End Set
		End Property
		<DataMember([Name]:="Field02", EmitDefaultValue:=False)>
		<DataField("field02")>
		Dim m_Field02 As String

		Public Property Field03 As String
			Get
				Return Me.m_Field03
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field03, value, "Field03")
			End Set
		End Property
		<DataMember([Name]:="Field03", EmitDefaultValue:=False)>
		<DataField("field03")>
		Dim m_Field03 As String

		Public Property Field04 As String
			Get
				Return Me.m_Field04
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field04, value, "Field04")
			End Set
		End Property
		<DataMember([Name]:="Field04", EmitDefaultValue:=False)>
		<DataField("field04")>
		Dim m_Field04 As String

		Public Property Field05 As String
			Get
				Return Me.m_Field05
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field05, value, "Field05")
			End Set
		End Property
		<DataMember([Name]:="Field05", EmitDefaultValue:=False)>
		<DataField("field05")>
		Dim m_Field05 As String

		Public Property Field06 As String
			Get
				Return Me.m_Field06
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field06, value, "Field06")
			End Set
		End Property
		<DataMember([Name]:="Field06", EmitDefaultValue:=False)>
		<DataField("field06")>
		Dim m_Field06 As String

		Public Property Field07 As String
			Get
				Return Me.m_Field07
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field07, value, "Field07")
			End Set
		End Property
		<DataMember([Name]:="Field07", EmitDefaultValue:=False)>
		<DataField("field07")>
		Dim m_Field07 As String

		Public Property Field08 As String
			Get
				Return Me.m_Field08
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field08, value, "Field08")
			End Set
		End Property
		<DataMember([Name]:="Field08", EmitDefaultValue:=False)>
		<DataField("field08")>
		Dim m_Field08 As String

		Public Property Field09 As String
			Get
				Return Me.m_Field09
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field09, value, "Field09")
			End Set
		End Property
		<DataMember([Name]:="Field09", EmitDefaultValue:=False)>
		<DataField("field09")>
		Dim m_Field09 As String

		Public Property Field10 As String
			Get
				Return Me.m_Field10
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field10, value, "Field10")
			End Set
		End Property
		<DataMember([Name]:="Field10", EmitDefaultValue:=False)>
		<DataField("field10")>
		Dim m_Field10 As String

		Public Property Field11 As String
			Get
				Return Me.m_Field11
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field11, value, "Field11")
			End Set
		End Property
		<DataMember([Name]:="Field11", EmitDefaultValue:=False)>
		<DataField("field11")>
		Dim m_Field11 As String

		Public Property Field12 As String
			Get
				Return Me.m_Field12
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field12, value, "Field12")
			End Set
		End Property
		<DataMember([Name]:="Field12", EmitDefaultValue:=False)>
		<DataField("field12")>
		Dim m_Field12 As String

		Public Property Field13 As String
			Get
				Return Me.m_Field13
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field13, value, "Field13")
			End Set
		End Property
		<DataMember([Name]:="Field13", EmitDefaultValue:=False)>
		<DataField("field13")>
		Dim m_Field13 As String

		Public Property Field14 As String
			Get
				Return Me.m_Field14
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field14, value, "Field14")
			End Set
		End Property
		<DataMember([Name]:="Field14", EmitDefaultValue:=False)>
		<DataField("field14")>
		Dim m_Field14 As String

		Public Property Field15 As String
			Get
				Return Me.m_Field15
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field15, value, "Field15")
			End Set
		End Property
		<DataMember([Name]:="Field15", EmitDefaultValue:=False)>
		<DataField("field15")>
		Dim m_Field15 As String

		Public Property Field16 As String
			Get
				Return Me.m_Field16
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field16, value, "Field16")
			End Set
		End Property
		<DataMember([Name]:="Field16", EmitDefaultValue:=False)>
		<DataField("field16")>
		Dim m_Field16 As String

		Public Property Field17 As String
			Get
				Return Me.m_Field17
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field17, value, "Field17")
			End Set
		End Property
		<DataMember([Name]:="Field17", EmitDefaultValue:=False)>
		<DataField("field17")>
		Dim m_Field17 As String

		Public Property Field18 As String
			Get
				Return Me.m_Field18
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field18, value, "Field18")
			End Set
		End Property
		<DataMember([Name]:="Field18", EmitDefaultValue:=False)>
		<DataField("field18")>
		Dim m_Field18 As String

		Public Property Field19 As String
			Get
				Return Me.m_Field19
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field19, value, "Field19")
			End Set
		End Property
		<DataMember([Name]:="Field19", EmitDefaultValue:=False)>
		<DataField("field19")>
		Dim m_Field19 As String

		Public Property Field20 As String
			Get
				Return Me.m_Field20
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field20, value, "Field20")
			End Set
		End Property
		<DataMember([Name]:="Field20", EmitDefaultValue:=False)>
		<DataField("field20")>
		Dim m_Field20 As String

		Public Property Field21 As String
			Get
				Return Me.m_Field21
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field21, value, "Field21")
			End Set
		End Property
		<DataMember([Name]:="Field21", EmitDefaultValue:=False)>
		<DataField("field21")>
		Dim m_Field21 As String

		Public Property Field22 As String
			Get
				Return Me.m_Field22
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field22, value, "Field22")
			End Set
		End Property
		<DataMember([Name]:="Field22", EmitDefaultValue:=False)>
		<DataField("field22")>
		Dim m_Field22 As String

		Public Property Field23 As String
			Get
				Return Me.m_Field23
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field23, value, "Field23")
			End Set
		End Property
		<DataMember([Name]:="Field23", EmitDefaultValue:=False)>
		<DataField("field23")>
		Dim m_Field23 As String

		''' <summary>
		''' Field24 is the last column of this record. Any column appended after it must also be
		''' added to each of the three callbacks below, since they list the fields one by one rather
		''' than looping over them.
		''' </summary>
		Public Property Field24 As String
			Get
				Return Me.m_Field24
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Field24, value, "Field24")
			End Set
		End Property
		<DataMember([Name]:="Field24", EmitDefaultValue:=False)>
		<DataField("field24")>
		Dim m_Field24 As String


		''' <summary>
		''' Before writing, every field that String.IsNullOrWhiteSpace reports as Nothing, empty or
		''' only white space is set to Nothing, so the serializer omits it. Worked case: Field05 =
		''' "" and a Field06 holding a lone tab both become Nothing and are not written. Field07 =
		''' "0" is kept, because a single zero character is not white space.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Field01) Then Me.m_Field01 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field02) Then Me.m_Field02 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field03) Then Me.m_Field03 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field04) Then Me.m_Field04 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field05) Then Me.m_Field05 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field06) Then Me.m_Field06 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field07) Then Me.m_Field07 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field08) Then Me.m_Field08 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field09) Then Me.m_Field09 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field10) Then Me.m_Field10 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field11) Then Me.m_Field11 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field12) Then Me.m_Field12 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field13) Then Me.m_Field13 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field14) Then Me.m_Field14 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field15) Then Me.m_Field15 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field16) Then Me.m_Field16 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field17) Then Me.m_Field17 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field18) Then Me.m_Field18 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field19) Then Me.m_Field19 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field20) Then Me.m_Field20 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field21) Then Me.m_Field21 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field22) Then Me.m_Field22 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Field23) Then Me.m_Field23 = Nothing
			' Field24 is handled last. Leaving a field out of this list would let its blank value
			' reach the output as an empty or space-filled value.
			If String.IsNullOrWhiteSpace(Me.m_Field24) Then Me.m_Field24 = Nothing
		End Sub

		''' <summary>
		''' After writing, each Nothing becomes String.Empty, so the temporary Nothing set by
		''' OnSerializingMethod does not remain. The original text is gone by then, so a field that
		''' held spaces or a tab comes back as String.Empty, not its earlier content. If writing
		''' throws, this method is not called and the nulled fields keep Nothing.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If Me.m_Field01 Is Nothing Then Me.m_Field01 = String.Empty
			If Me.m_Field02 Is Nothing Then Me.m_Field02 = String.Empty
			If Me.m_Field03 Is Nothing Then Me.m_Field03 = String.Empty
			If Me.m_Field04 Is Nothing Then Me.m_Field04 = String.Empty
			If Me.m_Field05 Is Nothing Then Me.m_Field05 = String.Empty
			If Me.m_Field06 Is Nothing Then Me.m_Field06 = String.Empty
			If Me.m_Field07 Is Nothing Then Me.m_Field07 = String.Empty
			If Me.m_Field08 Is Nothing Then Me.m_Field08 = String.Empty
			If Me.m_Field09 Is Nothing Then Me.m_Field09 = String.Empty
			If Me.m_Field10 Is Nothing Then Me.m_Field10 = String.Empty
			If Me.m_Field11 Is Nothing Then Me.m_Field11 = String.Empty
			If Me.m_Field12 Is Nothing Then Me.m_Field12 = String.Empty
			If Me.m_Field13 Is Nothing Then Me.m_Field13 = String.Empty
			If Me.m_Field14 Is Nothing Then Me.m_Field14 = String.Empty
			If Me.m_Field15 Is Nothing Then Me.m_Field15 = String.Empty
			If Me.m_Field16 Is Nothing Then Me.m_Field16 = String.Empty
			If Me.m_Field17 Is Nothing Then Me.m_Field17 = String.Empty
			If Me.m_Field18 Is Nothing Then Me.m_Field18 = String.Empty
			If Me.m_Field19 Is Nothing Then Me.m_Field19 = String.Empty
			If Me.m_Field20 Is Nothing Then Me.m_Field20 = String.Empty
			If Me.m_Field21 Is Nothing Then Me.m_Field21 = String.Empty
			If Me.m_Field22 Is Nothing Then Me.m_Field22 = String.Empty
			If Me.m_Field23 Is Nothing Then Me.m_Field23 = String.Empty
			' Only fields that are Nothing are touched, so non-blank values such as Field07 = "0"
			' from the example above pass through unchanged.
			If Me.m_Field24 Is Nothing Then Me.m_Field24 = String.Empty
		End Sub

		''' <summary>
		''' After reading, fields that were omitted or read back as null are still Nothing, and this
		''' pass gives them String.Empty, so a record read back has no Nothing columns. Trace:
		''' Field05, omitted when written, arrives unset and leaves this method as String.Empty.
		''' That matches what OnSerializedMethod left on the copy that was written.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If Me.m_Field01 Is Nothing Then Me.m_Field01 = String.Empty
			If Me.m_Field02 Is Nothing Then Me.m_Field02 = String.Empty
			If Me.m_Field03 Is Nothing Then Me.m_Field03 = String.Empty
			If Me.m_Field04 Is Nothing Then Me.m_Field04 = String.Empty
			If Me.m_Field05 Is Nothing Then Me.m_Field05 = String.Empty
			If Me.m_Field06 Is Nothing Then Me.m_Field06 = String.Empty
			If Me.m_Field07 Is Nothing Then Me.m_Field07 = String.Empty
			If Me.m_Field08 Is Nothing Then Me.m_Field08 = String.Empty
			If Me.m_Field09 Is Nothing Then Me.m_Field09 = String.Empty
			If Me.m_Field10 Is Nothing Then Me.m_Field10 = String.Empty
			If Me.m_Field11 Is Nothing Then Me.m_Field11 = String.Empty
			If Me.m_Field12 Is Nothing Then Me.m_Field12 = String.Empty
			If Me.m_Field13 Is Nothing Then Me.m_Field13 = String.Empty
			If Me.m_Field14 Is Nothing Then Me.m_Field14 = String.Empty
			If Me.m_Field15 Is Nothing Then Me.m_Field15 = String.Empty
			If Me.m_Field16 Is Nothing Then Me.m_Field16 = String.Empty
			If Me.m_Field17 Is Nothing Then Me.m_Field17 = String.Empty
			If Me.m_Field18 Is Nothing Then Me.m_Field18 = String.Empty
			If Me.m_Field19 Is Nothing Then Me.m_Field19 = String.Empty
			If Me.m_Field20 Is Nothing Then Me.m_Field20 = String.Empty
			If Me.m_Field21 Is Nothing Then Me.m_Field21 = String.Empty
			If Me.m_Field22 Is Nothing Then Me.m_Field22 = String.Empty
			If Me.m_Field23 Is Nothing Then Me.m_Field23 = String.Empty
			' This is the last of the twenty-four checks. A column missing here would keep Nothing
			' after deserialization while all the others read as String.Empty.
			If Me.m_Field24 Is Nothing Then Me.m_Field24 = String.Empty
		End Sub

	End Class
End Namespace
