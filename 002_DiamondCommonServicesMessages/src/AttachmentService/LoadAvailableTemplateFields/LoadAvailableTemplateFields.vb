Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WriteLetter

Namespace AttachmentService.LoadAvailableTemplateFields

	#Region " Data "

	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The enum value whose underlying number is 0 is not written and is read back as 0, so it
		''' cannot be told apart from a level that was never set.
		''' </summary>
		<DataMember(Name := "AttachmentLevel", EmitDefaultValue := False)> Private m_AttachmentLevel As Common.Enums.Attachments.AttachmentType
		Public Property AttachmentLevel() As Common.Enums.Attachments.AttachmentType
			Get
				Return Me.m_AttachmentLevel
			End Get
			Set(ByVal Value As Common.Enums.Attachments.AttachmentType)
				Me.m_AttachmentLevel = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' The KnownType entry lets the serializer resolve WordTemplateField items in Fields.
	''' </summary>
	<DataContract(), KnownType(GetType(WordTemplateField))> Public Class ResponseData
		Inherits ResponseDataBase
		<DataMember(Name := "Fields", EmitDefaultValue := False)> Private m_Fields As InsCollection(Of WordTemplateField)
        ''' <summary>
        ''' Read-only and never Nothing, so callers fill the returned collection. The serializer
        ''' reads and writes the private field directly.
        ''' </summary>
        Public ReadOnly Property Fields() As InsCollection(Of WordTemplateField)
			Get
                If (Me.m_Fields Is Nothing) Then Me.m_Fields = New InsCollection(Of WordTemplateField)
                Return Me.m_Fields
			End Get
		End Property
		<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'=================================================================================================================
			'================= Anything added to this method, must be added regardless of the Command Handling mode==========
			'=================================================================================================================
		End Sub
		<OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'if we changed serialization above, must return the data back into its original state
			'=================================================================================================================
			'================= Anything added to this method, must be added regardless of the Command Handling mode==========
			'=================================================================================================================
		End Sub
		<OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'if we serialized above, must return the data back into its original state
			'=================================================================================================================
			'================= Anything added to this method, must be added regardless of the Command Handling mode==========
			'=================================================================================================================
		End Sub
	End Class

	#End Region

	<MessageContract(WrapperName := "LoadAvailableTemplateFields.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName := "LoadAvailableTemplateFields.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
