' Data contract returning a collection of Objects.Claims.Assignment through a property that builds
' the collection on first read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadAssignmentListForPersonnel
	<DataContract()> _
	<KnownType(GetType(Objects.Claims.Assignment))> _
	Public Class ResponseData
		Inherits ResponseDataBase
				
		#Region " Data Members "

		''' <summary>
		''' A Nothing collection is omitted under EmitDefaultValue False, while an empty but created
		''' one is still written.
		''' </summary>
		<DataMember(Name := "Assignments", EmitDefaultValue := False)> Private m_Assignments As InsCollection(Of Objects.Claims.Assignment)

		#End Region ' Data Members

		#Region " Data Properties "

		''' <summary>
		''' Gets or sets the assignments.
		''' </summary>
		''' <value>The assignments.</value>
		Public Property Assignments() As InsCollection(Of Objects.Claims.Assignment)
			Get
				' Reading this property never yields Nothing: it stores a new empty collection,
				' which from then on is serialized.
				If m_Assignments Is Nothing Then m_Assignments = New InsCollection(Of Objects.Claims.Assignment)
				Return m_Assignments
			End Get
			Set(ByVal Value As InsCollection(Of Objects.Claims.Assignment))
				m_Assignments = Value
			End Set
		End Property

		#End Region ' Properties

		#Region " Data Serialization "

		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		#End Region ' Data Serialization

	End Class
End Namespace
