' Gathers what is needed to manage module authority groups for one customer. The request carries
' only CustomerId, and the response returns four collections: modules, module-to-group links,
' authority groups and product type versions. Each response getter builds an empty InsCollection
' on first read, so no property hands back Nothing and the service can fill each list with Add. A
' list that was never read or assigned is left out of the message, and the receiver's getter
' recreates it empty.
#Region "Imports"
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects
#End Region

Namespace DiamondComposerService.LoadModuleComposerAuthorityGroups
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		''' <summary>
		''' Declared Integer here, whereas the other customer ids in this namespace are Short. A
		''' zero value is omitted.
		''' </summary>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		Private m_CustomerId As Integer
#End Region

#Region "Properties"
		Public Property CustomerId() As Integer
			Get
				Return m_CustomerId
			End Get
			Set(value As Integer)
				m_CustomerId = Value
			End Set
		End Property
#End Region
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
#Region "Class Members"
		<DataMember(Name:="Modules", EmitDefaultValue:=False)> _
		Private m_Modules As InsCollection(Of DiamondModule)

		''' <summary>
		''' Holds link records of type ModuleComposerAuthorityGroup, the same type that the
		''' SaveModuleComposerAuthorityGroup request carries one at a time.
		''' </summary>
		<DataMember(Name:="ModuleComposerAuthorityGroups", EmitDefaultValue:=False)> _
		Private m_ModuleComposerAuthorityGroups As InsCollection(Of ModuleComposerAuthorityGroup)

		<DataMember(Name:="AuthorityGroups", EmitDefaultValue:=False)> _
		Private m_AuthorityGroups As InsCollection(Of ComposerAuthorityGroup)

		<DataMember(Name:="ProductTypeVersions", EmitDefaultValue:=False)> _
		Private m_ProductTypeVersions As InsCollection(Of ProductTypeVersion)
#End Region

#Region "Properties"
		Public Property Modules As InsCollection(Of DiamondModule)
			Get
				' Lazy creation changes the instance on read, so reading this property before
				' serialization turns an absent element into an empty one on the wire.
				If m_Modules Is Nothing Then
					m_Modules = New InsCollection(Of DiamondModule)()
				End If
				Return m_Modules
			End Get
			Set(value As InsCollection(Of DiamondModule))
				m_Modules = Value
			End Set
		End Property

		Public Property ModuleComposerAuthorityGroups As InsCollection(Of ModuleComposerAuthorityGroup)
			Get
				If m_ModuleComposerAuthorityGroups Is Nothing Then
					m_ModuleComposerAuthorityGroups = New InsCollection(Of ModuleComposerAuthorityGroup)()
				End If
				Return m_ModuleComposerAuthorityGroups
			End Get
			Set(value As InsCollection(Of ModuleComposerAuthorityGroup))
				m_ModuleComposerAuthorityGroups = Value
			End Set
		End Property

		Public Property AuthorityGroups As InsCollection(Of ComposerAuthorityGroup)
			Get
				If m_AuthorityGroups Is Nothing Then
					m_AuthorityGroups = New InsCollection(Of ComposerAuthorityGroup)()
				End If
				Return m_AuthorityGroups
			End Get
			Set(value As InsCollection(Of ComposerAuthorityGroup))
				m_AuthorityGroups = Value
			End Set
		End Property

		Public Property ProductTypeVersions As InsCollection(Of ProductTypeVersion)
			Get
				If m_ProductTypeVersions Is Nothing Then
					m_ProductTypeVersions = New InsCollection(Of ProductTypeVersion)()
				End If
				Return m_ProductTypeVersions
			End Get
			Set(value As InsCollection(Of ProductTypeVersion))
				m_ProductTypeVersions = Value
			End Set
		End Property
#End Region
	End Class

	<MessageContract(WrapperName:="LoadModuleComposerAuthorityGroups.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="LoadModuleComposerAuthorityGroups.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
