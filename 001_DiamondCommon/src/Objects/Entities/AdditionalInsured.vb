' Extends Entity with an integer financial-control extent, a description and a type id, each set
' through the inherited SetFieldValue with its property name and True. The description goes
' through the same serialization cycle as the other objects' strings: blanked to Nothing before
' serializing and set back to String.Empty afterwards.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Entities
	<Serializable(), XmlType(Namespace:="http://www.ralrolor.com/common/objects/entities"), XmlRoot(Namespace:="http://www.ralrolor.com/common/objects/entities"), SoapType(Namespace:="http://www.ralrolor.com/common/objects/entities")> _
	<IdField()> _
	<DebuggerStepThrough()> _
	Public Class AdditionalInsured
		Inherits Objects.Entity

		<DataMember(Name:="ExtentFinancialControl", EmitDefaultValue:=False)> _
		Protected m_ExtentFinancialControl As Integer

		''' <summary>
		''' Has no String.Empty initializer, unlike the string fields in the other classes, so
		''' Description reads Nothing until it is set or a callback runs.
		''' </summary>
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<DataMember(Name:="TypeId", EmitDefaultValue:=False)> _
		Protected m_TypeId As Integer

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property ExtentFinancialControl As Integer
			Get
				Return Me.m_ExtentFinancialControl
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_ExtentFinancialControl, value, "ExtentFinancialControl", True)
			End Set
		End Property

		Public Property Description As String
			Get
				Return Me.m_Description
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_Description, value, "Description", True)
			End Set
		End Property

		Public Property TypeId As Integer
			Get
				Return Me.m_TypeId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_TypeId, value, "TypeId", True)
			End Set
		End Property

		''' <summary>
		''' A whitespace-only description counts as blank here, so it is left out of data-contract
		''' output.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'Convert empty strings to null for serialization purposes
			If (String.IsNullOrWhiteSpace(Me.m_Description)) Then Me.m_Description = Nothing

		End Sub

		''' <summary>
		''' Also turns a description that was never set from Nothing into String.Empty, so
		''' serializing changes what the getter returns for an unset value.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'convert nulls back to empty strings: serialization finished
			If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty
		End Sub

		''' <summary>
		''' Deserialization does not run constructors or initializers, so a payload without
		''' Description would otherwise leave it Nothing.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'convert nulls back to empty strings: deserialization finished
			If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty
		End Sub

	End Class
End Namespace
