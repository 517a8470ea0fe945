' Defines the response for loading reinsurance coverage codes. ResponseData holds an InsCollection
' of DataItem rows, and each row pairs a coverage code id, code, caption, AslId and Asl text, with
' both a DataField name and a separate wire name. DataItem's three serialization callbacks keep
' its string members normalized: blanks are dropped from the message, and after writing or
' reading, every string member is String.Empty rather than Nothing. Request and Response are the
' MessageContract wrappers around the payloads.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadReinsuranceCoverages


    <DataContract()> Public Class DataItem
		Inherits InsObject


		''' <summary>
		''' Each field carries two names: the DataField name (here coveragecode_id) and the
		''' DataMember wire name (CoverageCodeId). Renaming one does not change the other.
		''' </summary>
		<DataField("coveragecode_id")>
		<DataMember(EmitDefaultValue:=False, Name:="CoverageCodeId")>
		Private m_CoverageCodeId As Int32
		Public Property CoverageCodeId As Int32
			Get
				Return m_CoverageCodeId
			End Get
			Set(Value As Int32)
				m_CoverageCodeId = Value
			End Set
		End Property

		<DataField("coveragecode")>
		<DataMember(EmitDefaultValue:=False, Name:="CoverageCode")>
		Private m_CoverageCode As String
		Public Property CoverageCode As String
			Get
				Return m_CoverageCode
			End Get
			Set(Value As String)
				m_CoverageCode = Value
			End Set
		End Property

		<DataField("caption")>
		<DataMember(EmitDefaultValue:=False, Name:="Caption")>
		Private m_Caption As String
		Public Property Caption As String
			Get
				Return m_Caption
			End Get
			Set(Value As String)
				m_Caption = Value
			End Set
		End Property

		<DataField("asl_id")>
		<DataMember(EmitDefaultValue:=False, Name:="AslId")>
		Private m_AslId As Int32
		Public Property AslId As Int32
			Get
				Return m_AslId
			End Get
			Set(Value As Int32)
				m_AslId = Value
			End Set
		End Property

		''' <summary>
		''' The DataField name is description while the wire name is Asl, so the two names for this
		''' value do not match.
		''' </summary>
		<DataField("description")>
		<DataMember(EmitDefaultValue:=False, Name:="Asl")>
		Private m_Asl As String
		Public Property Asl As String
			Get
				Return m_Asl
			End Get
			Set(Value As String)
				m_Asl = Value
			End Set
		End Property


		''' <summary>
		''' Turns empty or whitespace-only strings into Nothing just before writing, so
		''' EmitDefaultValue drops them. For example, a Caption of three spaces is sent as no
		''' Caption element at all.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_CoverageCode) Then m_CoverageCode = Nothing
			If String.IsNullOrWhiteSpace(m_Caption) Then m_Caption = Nothing
			If String.IsNullOrWhiteSpace(m_Asl) Then m_Asl = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and puts String.Empty back where the previous step left Nothing. The
		''' sender's object therefore ends with an empty Caption rather than its original three
		''' spaces.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
			If m_Caption Is Nothing Then m_Caption = String.Empty
			If m_Asl Is Nothing Then m_Asl = String.Empty
		End Sub

		''' <summary>
		''' Strings absent from the incoming message deserialize as Nothing, and this turns them
		''' into String.Empty so readers of CoverageCode, Caption and Asl need no null check.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
			If m_Caption Is Nothing Then m_Caption = String.Empty
			If m_Asl Is Nothing Then m_Asl = String.Empty
		End Sub

    End Class

	<DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

		<DataMember(EmitDefaultValue:=False, Name:="CoverageCodes")>
		Private m_CoverageCodes As InsCollection(Of DataItem)
		Public Property CoverageCodes As InsCollection(Of DataItem)
			Get
				If m_CoverageCodes Is Nothing Then m_CoverageCodes = New InsCollection(Of DataItem)
				Return m_CoverageCodes
			End Get
			Set(Value As InsCollection(Of DataItem))
				m_CoverageCodes = Value
			End Set
		End Property

		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

    End Class

    <MessageContract(WrapperName:="LoadReinsuranceCoverages.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadReinsuranceCoverages.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
