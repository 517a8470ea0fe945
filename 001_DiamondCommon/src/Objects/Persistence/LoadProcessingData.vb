' Carries the identifiers and validation context needed to load policy data for processing, plus a
' small holder that pairs a parent object with a field value. Every LoadProcessingData constructor
' chains into the five-argument one, which rejects a null validation object and fixes the policy
' id, image number and version. The image-based overloads take those values from a ReadOnlyImage,
' wrapping a plain Image first, and keep that image. Operators are exposed to generic code through
' a Children list built on first use.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Policy

Namespace Objects.Persistence

	''' <summary>
	''' Used to specify a Parent object and a FieldValue when loading a Root object.
	''' </summary>
	<Serializable>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ParentAndFieldValue
		''' <summary>
		''' Typed as Object so that any parent and any field value can be carried; ParentType is
		''' derived from Parent rather than stored.
		''' </summary>
		Protected m_Parent As Object
		Protected m_FieldValue As Object

		Public Sub New()
		End Sub

		Public Sub New(parent As Object)
			Me.Parent = parent
		End Sub

		Public Sub New(parent As Object, fieldValue As Object)
			Me.Parent = parent
			Me.FieldValue = fieldValue
		End Sub

		Public Property Parent As Object
			Get
				Return m_Parent
			End Get
			Set(value As Object)
				m_Parent = value
			End Set
		End Property

		Public ReadOnly Property ParentType As Type
			Get
				' Returns Nothing when no parent is set, so callers must check the result before
				' using it as a type.
				Return If(Parent IsNot Nothing, Parent.GetType(), Nothing)
			End Get
		End Property

		Public Property FieldValue As Object
			Get
				Return m_FieldValue
			End Get
			Set(value As Object)
				m_FieldValue = value
			End Set
		End Property

		''' <summary>
		''' A single shared instance with no parent and a boxed Integer field value of -1, so every
		''' user of Empty sees the same object.
		''' </summary>
		Public Shared ReadOnly Empty As New ParentAndFieldValue(Nothing, -1)

	End Class

	''' <summary>
	''' Used to load data for processing.
	''' </summary>
	<Serializable>
	<KnownType(GetType(DiamondValidation))>
	<KnownType(GetType(ValidationItem))>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Partial Public Class LoadProcessingData
		Inherits InsObject
		Implements ILoadProcessingData

		''' <summary>
		''' The -1 initializer applies only when a constructor leaves it unset, and every
		''' constructor sets it; EmitDefaultValue True writes it even when it holds a default.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=True)>
		Private ReadOnly m_PolicyId As Integer = -1

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=True)>
		Private ReadOnly m_PolicyImageNum As Integer = -1

		<DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
		Private m_DiamondValidation As DiamondValidation

		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=True)>
		Private m_PackagePartNum As Integer = -1

		''' <summary>
		''' EmitDefaultValue False leaves a version of 0 out of the serialized data.
		''' </summary>
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)>
		Private ReadOnly m_VersionId As Integer

		<DataMember(Name:="Image", EmitDefaultValue:=False)>
		Private ReadOnly m_Image As ReadOnlyImage

		<DataMember(Name:="StaticDataConfigurationLevelId", EmitDefaultValue:=False)>
		Private m_StaticDataConfigurationLevelId As Enums.StaticDataConfigurationLevel

		''' <summary>
		''' Kept out of serialization; the Children getter builds it again whenever it is Nothing.
		''' </summary>
		<NonSerialized>
		Private m_Children As Children(Of LoadProcessingData)
		<DataMember(Name:="Operators", EmitDefaultValue:=False)>
		Private m_Operators As InsCollection(Of [Operator])


		Public Sub New(image As Image, diamondValidation As DiamondValidation)
			' Takes the version from the image itself and uses -1 as the package part number.
			Me.New(New ReadOnlyImage(image), image.VersionId, -1, diamondValidation)
		End Sub

		Public Sub New(image As Image, versionId As Integer, packagePartNum As Integer, diamondValidation As DiamondValidation)
			Me.New(New ReadOnlyImage(image), versionId, packagePartNum, diamondValidation)
		End Sub

		Public Sub New(image As ReadOnlyImage, diamondValidation As DiamondValidation)
			Me.New(image, image.VersionId, -1, diamondValidation)
		End Sub

		Public Sub New(image As ReadOnlyImage, versionId As Integer, packagePartNum As Integer, diamondValidation As DiamondValidation)
			' The policy id and image number always come from the image here, so they cannot
			' disagree with it.
			Me.New(image.PolicyId, image.PolicyImageNum, versionId, packagePartNum, diamondValidation)
			' Assigned after the chained call because the five-argument constructor has no image
			' parameter; the ReadOnly field can still be set inside a constructor.
			m_Image = image
		End Sub

		Public Sub New(policyId As Integer, policyImageNum As Integer, versionId As Integer, diamondValidation As DiamondValidation)
			Me.New(policyId, policyImageNum, versionId, -1, diamondValidation)
		End Sub

		Public Sub New(policyId As Integer, policyImageNum As Integer, versionId As Integer, packagePartNum As Integer, diamondValidation As DiamondValidation)
			' Runs before any field is assigned, and every other overload reaches it, so an
			' instance never holds a null DiamondValidation.
			If diamondValidation Is Nothing Then
				Throw New ArgumentNullException("diamondValidation")
			End If
			Me.m_DiamondValidation = diamondValidation
			Me.m_PolicyId = policyId
			Me.m_PolicyImageNum = policyImageNum
			Me.m_VersionId = versionId
			Me.m_PackagePartNum = packagePartNum
		End Sub

		Public ReadOnly Property PolicyId As Integer Implements ILoadProcessingData.PolicyId
			Get
				Return m_PolicyId
			End Get
		End Property

		Public ReadOnly Property PolicyImageNum As Integer Implements ILoadProcessingData.PolicyImageNum
			Get
				Return m_PolicyImageNum
			End Get
		End Property

		Public Overloads Property Operators As InsCollection(Of [Operator])
			Get
				Return m_Operators
			End Get
			Set(value As InsCollection(Of [Operator]))
				SetFieldValue(Of InsCollection(Of [Operator]))(Me.m_Operators, value, "Operators", False)
			End Set
		End Property

		Public ReadOnly Property DiamondValidation As DiamondValidation Implements ILoadProcessingData.DiamondValidation
			Get
				Return Me.m_DiamondValidation
			End Get
		End Property

		Public Property PackagePartNum As Integer Implements ILoadProcessingData.PackagePartNum
			Get
				Return m_PackagePartNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property

		''' <summary>
		''' The version id
		''' </summary>
		''' <value></value>
		''' <returns>This is a read only property.</returns>
		Public ReadOnly Property VersionId As Integer Implements ILoadProcessingData.VersionId
			Get
				Return Me.m_VersionId
			End Get
		End Property

		''' <summary>
		''' The image to load operators and attachment pointer for.
		''' </summary>
		''' <value></value>
		''' <returns>This is a read only property.</returns>
		Public ReadOnly Property Image As ReadOnlyImage Implements ILoadProcessingData.Image
			Get
				Return m_Image
			End Get
		End Property

		Public Property StaticDataConfigurationLevelId As Enums.StaticDataConfigurationLevel Implements ILoadProcessingData.StaticDataConfigurationLevelId
			Get
				Return Me.m_StaticDataConfigurationLevelId
			End Get
			Set(value As Enums.StaticDataConfigurationLevel)
				SetFieldValue(Me.m_StaticDataConfigurationLevelId, value, "StaticDataConfigurationLevelId", True)
			End Set
		End Property

		''' <summary>
		''' Return the children of this object instance.
		''' </summary>
		''' <value>A Children collection object containing the children</value>
		''' <returns>A Children collection object containing the children</returns>
		Public Overrides ReadOnly Property Children() As Children
			Get
				' Caches the list so the Operators entry is added only once; repeated reads return
				' the same object.
				If Not m_Children Is Nothing Then
					Return m_Children
				Else
					' Starts from the base class's children, so the entries the base already
					' registers are kept.
					m_Children = New Children(Of LoadProcessingData)(MyBase.Children)
					' Registers Operators by name with a getter and a setter, so generic child
					' handling can read the collection and replace it through the property.
					m_Children.Add(Of InsCollection(Of Policy.Operator))(NameOf(Operators), Function(x) x.Operators, Sub(x, y) x.Operators = y)
					Return m_Children
				End If
			End Get
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

	End Class

End Namespace
