Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.CLMLookup

Namespace CLMClassData.DoSearch

	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="SearchText", EmitDefaultValue:=False)>
		Private m_SearchText As String

		''' <summary>
		''' An enum whose underlying value is 0 is left out and reads back as 0.
		''' </summary>
		<DataMember(Name:="SearchType", EmitDefaultValue:=False)>
		Private m_SearchType As CLMLookupType

		<DataMember(Name:="LineType", EmitDefaultValue:=False)>
		Private m_LineType As CLMLineType

		''' <summary>
		''' A ProgramTypeId of 0 is not sent and reads back as 0.
		''' </summary>
		<DataMember(Name:="ProgramTypeId", EmitDefaultValue:=False)>
		Private m_ProgramTypeId As Integer

		''' <summary>
		''' Assigning Nothing gives the default Date, which EmitDefaultValue False leaves out. An
		''' EditionDate that is never set is therefore never sent.
		''' </summary>
		<DataMember(Name:="EditionDate", EmitDefaultValue:=False)>
		Private m_EditionDate As Date = Nothing

		Public Sub New()

		End Sub

#Region "Public Properties"

		Public Property SearchText As String
			Get
				Return m_SearchText
			End Get
			Set(ByVal value As String)
				m_SearchText = value
			End Set
		End Property

		Public Property SearchType As CLMLookupType
			Get
				Return m_SearchType
			End Get
			Set(ByVal value As CLMLookupType)
				m_SearchType = value
			End Set
		End Property

		Public Property LineType As CLMLineType
			Get
				Return m_LineType
			End Get
			Set(ByVal value As CLMLineType)
				m_LineType = value
			End Set
		End Property

		''' <summary>
		''' Only used for ProgramTypeName Search
		''' </summary>
		''' <value>The program type ID.</value>
		''' <returns></returns>
		Public Property ProgramTypeId As Integer
			Get
				Return m_ProgramTypeId
			End Get
			Set(ByVal value As Integer)
				m_ProgramTypeId = value
			End Set
		End Property

		''' <summary>
		''' Edition date to get the right program type
		''' </summary>
		Public Property EditionDate As Date
			Get
				Return m_EditionDate
			End Get
			Set(value As Date)
				m_EditionDate = value
			End Set
		End Property

#End Region

#Region "Serialization"

		''' <summary>
		''' The field is changed in place. After OnSerializedMethod, a whitespace-only SearchText
		''' holds String.Empty rather than the original whitespace.
		''' </summary>
		<OnSerializing()>
		Friend Shadows Sub OnSerializingMethod(ByVal context As StreamingContext)
			'To reduce xml fat during serialization we should use OnSerializing for making strings null if white spaces in them.
			'This will skip xmlelement from getting generated during serialization.
			'This is to reduce size of serialized clob and array as well
			If (String.IsNullOrWhiteSpace(m_SearchText)) Then m_SearchText = Nothing
		End Sub

		<OnSerialized()>
		Friend Shadows Sub OnSerializedMethod(ByVal context As StreamingContext)
			'To avoid nullref exceptions over web require fields are set to string.empty if found null after serialization.
			If (m_SearchText Is Nothing) Then m_SearchText = String.Empty
		End Sub

		''' <summary>
		''' An absent SearchText becomes String.Empty, so SearchText is never Nothing after
		''' deserialization unless a caller assigns it.
		''' </summary>
		<OnDeserialized()>
		Friend Shadows Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_SearchText Is Nothing) Then m_SearchText = String.Empty
		End Sub

#End Region

	End Class

	''' <summary>
	''' CLMClassCodeDetail is registered as a known type for the collection items.
	''' </summary>
	<DataContract>
	<KnownType(GetType(Diamond.Common.Objects.Policy.CLMClassCodeDetail))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ClassDetails", EmitDefaultValue:=False)>
		Private m_ClassDetails As Common.Objects.InsCollection(Of Objects.Policy.CLMClassCodeDetail)

#Region "Public Properties"

		''' <summary>
		''' The property is read-only and created on first read, so it never returns Nothing.
		''' Callers add to the returned collection rather than assigning one. The serializer fills
		''' the private field directly.
		''' </summary>
		Public ReadOnly Property ClassDetails As Objects.InsCollection(Of Objects.Policy.CLMClassCodeDetail)
			Get
				If m_ClassDetails Is Nothing Then m_ClassDetails = New Objects.InsCollection(Of Objects.Policy.CLMClassCodeDetail)
				Return m_ClassDetails
			End Get
		End Property

#End Region

#Region "Serialization"

		''' <summary>
		''' There are no string members here, so these hooks change nothing.
		''' </summary>
		<OnSerializing()>
		Friend Shadows Sub OnSerializingMethod(ByVal context As StreamingContext)
			'To reduce xml fat during serialization we should use OnSerializing for making strings null if white spaces in them.
			'This will skip xmlelement from getting generated during serialization.
			'This is to reduce size of serialized clob and array as well

		End Sub

		<OnSerialized()>
		Friend Shadows Sub OnSerializedMethod(ByVal context As StreamingContext)
			'To avoid nullref exceptions over web require fields are set to string.empty if found null after serialization.

		End Sub

		<OnDeserialized()>
		Friend Shadows Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

#End Region

	End Class

	<MessageContract(WrapperName:="DoSearch.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="DoSearch.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
