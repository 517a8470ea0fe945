Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace Objects
	'***********************************************************************************************    
	''' <summary>
	''' The class that implements number configs    
	''' </summary>
	'***********************************************************************************************
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Diamond", "NumberConfig", "numberconfig_id", "company_id", "state_id", "lob_id", "lobcategory_id", "numberconfigtype_id")>
	<DataFieldMissing("added_date")>
	Public Class NumberConfig
		Inherits InsTableObject

#Region " Constructors "
#Region " Constructor - Public "
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Sub New()
			MyBase.New()
		End Sub
#End Region
#End Region

#Region " Properties "
		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The Company ID for the number config 
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("company_id")>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Protected m_CompanyId As Integer

		''' <summary>
		''' Integer members use EmitDefaultValue False. A 0 id or a 0 step is omitted when
		''' serialized and reads back as 0.
		''' </summary>
		Public Property CompanyId As Integer
			Get
				Return m_CompanyId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_CompanyId, value, "CompanyId")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Current sequence value. The sequence value moves by the configured increments.
		''' </summary>
		''' <remarks>Only for number configs with a sequence.</remarks>
		''' -----------------------------------------------------------------------------
		<DataField("current_sequence_value", True)>
		<DataMember(Name:="CurrentSequenceValue", EmitDefaultValue:=False)>
		Protected m_CurrentSequenceValue As Integer

		''' <summary>
		''' Read-only, with no setter. The value comes from the stored row or from deserialization
		''' and changes only through the protected field; nothing here advances it by
		''' SequenceIncrementValue.
		''' </summary>
		Public ReadOnly Property CurrentSequenceValue As Integer
			Get
				Return m_CurrentSequenceValue
			End Get
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' The lob_id the number config belongs to.
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("lob_id")>
		<DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Protected m_LobId As Integer

		''' <summary>
		''' VB names are case-insensitive, so m_LobID in the getter is the same field as m_LobId.
		''' </summary>
		Public Property LobId As Integer
			Get
				Return m_LobID
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_LobId, value, "LobId")
			End Set
		End Property


		''' -----------------------------------------------------------------------------
		''' <summary>
		''' LobCategoryID
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("lobcategory_id")>
		<DataMember(Name:="LobCategoryId", EmitDefaultValue:=False)>
		Protected m_LobCategoryId As Integer

		Public Property LobCategoryId As Integer
			Get
				Return m_LobCategoryId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_LobCategoryId, value, "LobCategoryId")
			End Set
		End Property


		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Number config ID.
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("numberconfig_id")>
		<DataMember(Name:="NumberConfigId", EmitDefaultValue:=False)>
		Protected m_NumberConfigId As Integer

		''' <summary>
		''' Read-only like CurrentSequenceValue. The id is set through the field, not by callers.
		''' </summary>
		Public ReadOnly Property NumberConfigId As Integer
			Get
				Return m_NumberConfigId
			End Get
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	Number Config Reset Type ID
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("numberconfigresettype_id")>
		<DataMember(Name:="NumberConfigResetTypeId", EmitDefaultValue:=False)>
		Protected m_NumberConfigResetTypeId As Integer

		Public Property NumberConfigResetTypeId As Integer
			Get
				Return m_NumberConfigResetTypeId
			End Get
			Set(ByVal value As Integer)
				' This call omits the explicit type argument; it is inferred as Integer from the
				' field.
				SetFieldValue2(m_NumberConfigResetTypeId, value, "NumberConfigResetTypeId")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	Number Config Type ID
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("numberconfigtype_id")>
		<DataMember(Name:="NumberConfigTypeId", EmitDefaultValue:=False)>
		Protected m_NumberConfigTypeId As Integer

		Public Property NumberConfigTypeId As Integer
			Get
				Return m_NumberConfigTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_NumberConfigTypeId, value, "NumberConfigTypeId")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	Prefix to be added to generated number.
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("prefix")>
		<DataMember(Name:="Prefix", EmitDefaultValue:=False)>
		Protected m_Prefix As String

		''' <summary>
		''' Prefix, Suffix and SequencePaddingChar start as Nothing. An unset value is left out of
		''' the payload, and no hook here turns Nothing into String.Empty.
		''' </summary>
		Public Property Prefix As String
			Get
				Return m_Prefix
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_Prefix, value, "Prefix")
			End Set
		End Property


		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	Increment between the current sequence number and the next one.
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("sequence_increment_value")>
		<DataMember(Name:="SequenceIncrementValue", EmitDefaultValue:=False)>
		Protected m_SequenceIncrementValue As Integer

		Public Property SequenceIncrementValue As Integer
			Get
				Return m_SequenceIncrementValue
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_SequenceIncrementValue, value, "SequenceIncrementValue")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Char used to padd the sequence value.
		''' </summary>
		''' <remarks>
		''' If the current sequence value is shorter than the configured padding lengh,
		''' this char will be added to the left of the current sequence value to reach
		''' the sequence padding length.
		''' </remarks>
		''' -----------------------------------------------------------------------------
		<DataField("sequence_padding_char")>
		<DataMember(EmitDefaultValue:=False)>
		Protected m_SequencePaddingChar As String

		''' <summary>
		''' This DataMember has no Name, so the contract member name is the field name,
		''' m_SequencePaddingChar. Renaming the field changes the serialized name and breaks
		''' existing payloads. The same holds for SequencePaddingLength, StateId and Suffix.
		''' </summary>
		Public Property SequencePaddingChar As String
			Get
				Return m_SequencePaddingChar
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_SequencePaddingChar, value, "SequencePaddingChar")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' How many chars to use for sequence value padding.
		''' </summary>
		''' <remarks>If the current sequence value is shorter than the configured padding lengh,
		''' the sequence padding char will be added to the left of the current sequence value
		''' to reach the sequence padding length.</remarks>
		''' -----------------------------------------------------------------------------
		<DataField("sequence_padding_number_of_char")>
		<DataMember(EmitDefaultValue:=False)>
		Protected m_SequencePaddingLength As Integer

		Public Property SequencePaddingLength As Integer
			Get
				Return m_SequencePaddingLength
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_SequencePaddingLength, value, "SequencePaddingLength")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Initial sequence value.
		''' </summary>
		''' <remarks>
		''' The generate number is computed by adding the current sequence value 
		''' to the base number.
		''' </remarks>
		''' -----------------------------------------------------------------------------
		<DataField("initial_sequence_value")>
		<DataMember(Name:="SequenceSeedValue", EmitDefaultValue:=False)>
		Protected m_SequenceSeedValue As Integer

		''' <summary>
		''' The value is stored in initial_sequence_value but serialized as SequenceSeedValue. The
		''' column name and the contract name are set separately, and each must stay as it is for
		''' its own readers.
		''' </summary>
		Public Property SequenceSeedValue As Integer
			Get
				Return m_SequenceSeedValue
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_SequenceSeedValue, value, "SequenceSeedValue")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' state_id
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("state_id")>
		<DataMember(EmitDefaultValue:=False)>
		Protected m_StateId As Integer

		Public Property StateId As Integer
			Get
				Return m_StateId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_StateId, value, "StateId")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	Suffix to be added to generated number.
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("suffix")>
		<DataMember(EmitDefaultValue:=False)>
		Protected m_Suffix As String

		Public Property Suffix As String
			Get
				Return m_Suffix
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_Suffix, value, "Suffix")
			End Set
		End Property
#End Region

		''' <summary>
		''' Maps NumberConfigTypeId onto NumberType by name. Enum.TryParse accepts any integer
		''' string, even one with no matching member, and then ToString gives the bare number. An id
		''' of 3 yields the name of the member valued 3 if there is one, otherwise "3". TryParse
		''' always assigns its output, so the initial NotAssigned is overwritten either way.
		''' </summary>
		Public Overrides Function ToString() As String
			Dim numType = NumberType.NotAssigned
			[Enum].TryParse(NumberConfigTypeId.ToString(), numType)
			Return numType.ToString()
		End Function


	End Class


End Namespace
