' Update variant of DiamondModuleVersion that swaps several child collections for differently
' typed ones and adds a list of RuleForUpdate. The KnownType attributes let the data-contract
' serializer accept DiamondModuleVersionNoChildren, WebVersion, RuleBase and FormVersion instances
' where a more general type is declared. The serialization hooks only forward to the base hooks,
' and Children is built lazily over the base class's Children.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

Namespace Composer.Objects

	<Serializable>
	<KnownType(GetType(DiamondModuleVersionNoChildren))>
	<KnownType(GetType(WebVersion))>
	<KnownType(GetType(RuleBase))>
	<KnownType(GetType(Form.FormVersion))>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataFieldMissing(New String() {"ModuleIgnore", "ModuleVersionsIgnore", "CustomerVersionsIgnore", "WebVersionsIgnore", "RatingVersionsIgnore", "RulesIgnore", "StaticDataTypeDefinitionsIgnore"})>
	Public Class DiamondModuleVersionForUpdate
		Inherits DiamondModuleVersion

#Region "Autogen Props"

		''' <summary>
		''' Its DataField name is RulesIgnore, which is also one of the names listed in
		''' DataFieldMissing on the class. On the wire it is the Rules member, which is omitted when
		''' the list is Nothing.
		''' </summary>
		<DataField("RulesIgnore")>
		<DataMember(Name:="Rules", EmitDefaultValue:=False)>
		Protected m_Rules As New List(Of RuleForUpdate)

#End Region

		''' <summary>
		''' Shadows hides the base member by name only: code holding this object through a
		''' DiamondModuleVersion reference reaches the base RatingVersions, not this collection. The
		''' same holds for FormVersions, AddFormsVersions and UnderwritingVersions.
		''' </summary>
		Public Shadows Property RatingVersions() As New InsCollection(Of Rating.RatingVersion)

		Public Property Rules() As List(Of RuleForUpdate)
			Get
				Return m_Rules
			End Get
			Set(value As List(Of RuleForUpdate))
				' Stores the reference directly rather than through SetFieldValue, and accepts
				' Nothing.
				m_Rules = value
			End Set
		End Property

		Public Shadows Property FormVersions As New InsCollection(Of Form.FormVersionNoChildren)

		Public Shadows Property AddFormsVersions As New InsCollection(Of AddFormsVersion.AddFormsVersion)

		Public Shadows Property UnderwritingVersions As New InsCollection(Of UnderwritingVersion.UnderwritingVersion)

		''' <summary>
		''' This field is not serialized, so after a round trip it is Nothing and the getter
		''' rebuilds it on first use.
		''' </summary>
		<NonSerialized>
		Private m_Children As Children(Of DiamondModuleVersionForUpdate)

		Public Overrides ReadOnly Property Children As Children
			Get
				If (m_Children Is Nothing) Then
					' Wraps MyBase.Children on first access and reuses that wrapper on later
					' calls.
					m_Children = New Children(Of DiamondModuleVersionForUpdate)(MyBase.Children)
				End If
				Return m_Children
			End Get
		End Property

#Region "Autogen Methods"

		<OnSerializing()>
		Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			MyBase.OnSerializingMethod(context)
		End Sub

		<OnSerialized()>
		Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			MyBase.OnSerializedMethod(context)
		End Sub

		<OnDeserialized()>
		Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			MyBase.OnDeserializedMethod(context)
		End Sub

#End Region

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
