' Saves many authority groups against many modules in one call and returns Success. The request
' holds two lazily created InsCollections, ComposerAuthorityGroups and Modules, plus an
' IgnorePreviousAuthorities flag. Both getters store an empty collection on first read, so callers
' can Add directly. A collection that is read before sending is written as an empty element rather
' than omitted.
#Region "Imports"
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects
#End Region

Namespace DiamondComposerService.SaveMultipleModuleComposerAuthorityGroups
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		<DataMember(Name:="ComposerAuthorityGroups", EmitDefaultValue:=False)> _
		Private m_ComposerAuthorityGroups As InsCollection(Of ComposerAuthorityGroup)

		<DataMember(Name:="Modules", EmitDefaultValue:=False)> _
		Private m_Modules As InsCollection (Of DiamondModule)

		''' <summary>
		''' Written only when True, so a caller that never sets it sends nothing and the service
		''' reads False.
		''' </summary>
		<DataMember(Name:="IgnorePreviousAuthorities", EmitDefaultValue:=False)> _
		Private m_IgnorePreviousAuthorities As Boolean
#End Region

#Region "Properties"
		Public Property ComposerAuthorityGroups As InsCollection(Of ComposerAuthorityGroup)
			Get
				If m_ComposerAuthorityGroups Is Nothing Then
					m_ComposerAuthorityGroups = New InsCollection(Of ComposerAuthorityGroup)()
				End If
				Return m_ComposerAuthorityGroups
			End Get
			Set(value As InsCollection(Of ComposerAuthorityGroup))
				m_ComposerAuthorityGroups = value
			End Set
		End Property

		''' <summary>
		''' Assigning Nothing is accepted, and the next read replaces it with a new empty
		''' collection.
		''' </summary>
		Public Property Modules() As InsCollection(Of DiamondModule)
			Get
				If m_Modules Is Nothing Then
					m_Modules = New InsCollection(Of DiamondModule)()
				End If
				Return m_Modules
			End Get
			Set(value As InsCollection(Of DiamondModule))
				m_Modules = value
			End Set
		End Property

		Public Property IgnorePreviousAuthorities As Boolean
			Get
				Return m_IgnorePreviousAuthorities
			End Get
			Set(value As Boolean)
				m_IgnorePreviousAuthorities = Value
			End Set
		End Property
#End Region
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
#Region "Class Members"
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
#End Region

#Region "Properties"
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = Value
			End Set
		End Property
#End Region
	End Class

	<MessageContract(WrapperName:="SaveMultipleModuleComposerAuthorityGroups.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="SaveMultipleModuleComposerAuthorityGroups.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
