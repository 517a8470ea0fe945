' Carries one row pairing an authority template with an authority and its group, amount,
' description, two flags and definition text. Unlike AuthorityTemplate, it has no DataTable
' attribute and derives from InsObject. Every setter routes through SetFieldValue with the
' property name. Before writing, the serialization callbacks turn a blank Description or
' Definition into Nothing, so those members are omitted. After writing and after reading, they
' replace Nothing with String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class AuthorityTemplateAllAuthorities
		Inherits InsObject

#Region " Properties "


		<DataField("authoritytemplate_id")>
		<DataMember(Name:="AuthorityTemplateId", EmitDefaultValue:=False)>
		Protected m_AuthorityTemplateId As Integer
		Public Property AuthorityTemplateId As Integer
			Get
				Return m_AuthorityTemplateId
			End Get
			Set
				SetFieldValue(m_AuthorityTemplateId, Value, "AuthorityTemplateId", True)
			End Set
		End Property

		''' <summary>
		''' With EmitDefaultValue:=False, an Amount of 0 is left out of the output and reads back as
		''' 0, so a receiver sees zero and absent alike.
		''' </summary>
		<DataField("amount")>
		<DataMember(Name:="Amount", EmitDefaultValue:=False)>
		Protected m_Amount As Decimal
		Public Property Amount As Decimal
			Get
				Return m_Amount
			End Get
			Set
				SetFieldValue(m_Amount, Value, "Amount", True)
			End Set
		End Property

		''' <summary>
		''' The contract member is spelled authorityid in lower case, unlike the property, so
		''' anything matching by member name must use that exact spelling.
		''' </summary>
		<DataField("authority_id")>
		<DataMember(Name:="authorityid", EmitDefaultValue:=False)>
		Protected m_AuthorityID As Integer
		Public Property AuthorityID As Integer
			Get
				Return m_AuthorityID
			End Get
			Set
				SetFieldValue(m_AuthorityID, Value, "AuthorityID", True)
			End Set
		End Property

		<DataField("authoritygroup_id")>
		<DataMember(Name:="AuthorityGroupID", EmitDefaultValue:=False)>
		Protected m_AuthorityGroupID As Integer
		Public Property AuthorityGroupID As Integer
			Get
				Return m_AuthorityGroupID
			End Get
			Set
				SetFieldValue(m_AuthorityGroupID, Value, "AuthorityGroupID", True)
			End Set
		End Property


		<DataField("description")>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String
		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set
				SetFieldValue(m_Description, Value, "Description", True)
			End Set
		End Property


		<DataField("amountflag")>
		<DataMember(Name:="AmountFlag", EmitDefaultValue:=False)>
		Protected m_AmountFlag As Boolean
		Public Property AmountFlag As Boolean
			Get
				Return m_AmountFlag
			End Get
			Set
				SetFieldValue(m_AmountFlag, Value, "AmountFlag", True)
			End Set
		End Property

		''' <summary>
		''' False is the default, so an unselected row omits Cselected from the output and reads
		''' back as False.
		''' </summary>
		<DataField("cselected")>
		<DataMember(Name:="Cselected", EmitDefaultValue:=False)>
		Protected m_Cselected As Boolean
		Public Property Cselected As Boolean
			Get
				Return m_Cselected
			End Get
			Set
				SetFieldValue(m_Cselected, Value, "Cselected", True)
			End Set
		End Property

		<DataField("authority_definition")>
		<DataMember(Name:="Definition", EmitDefaultValue:=False)>
		Protected m_Definition As String
		Public Property Definition As String
			Get
				Return m_Definition
			End Get
			Set
				SetFieldValue(m_Definition, Value, "Definition", True)
			End Set
		End Property


#End Region

#Region " Constructors "

		''' <summary>
		''' Setting Cselected to False only restates the field default. Description is not set here,
		''' so a new object returns Nothing for it until it is assigned or OnSerialized runs.
		''' </summary>
		Public Sub New()

			Me.m_Cselected = False
			Me.m_Definition = String.Empty
		End Sub

#End Region

#Region " OnSerialization / OnDeserialization methods "
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			' Each string is blanked independently, so one may be written while the other is
			' omitted.
			If (String.IsNullOrWhiteSpace(m_Description)) Then
				m_Description = Nothing
			End If

			If (String.IsNullOrWhiteSpace(m_Definition)) Then
				m_Definition = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

			If (m_Definition Is Nothing) Then
				m_Definition = String.Empty
			End If

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			' Deserialization does not run the constructor, so omitted strings arrive as Nothing
			' and are replaced with String.Empty here.
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

			If (m_Definition Is Nothing) Then
				m_Definition = String.Empty
			End If

		End Sub

#End Region
	End Class

End Namespace
