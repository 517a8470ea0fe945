' Saves one ModuleComposerAuthorityGroup and returns Success. The request getter creates an empty
' group on first read so callers can fill it in place.
#Region "Imports"
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Objects
#End Region

Namespace DiamondComposerService.SaveModuleComposerAuthorityGroup
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		<DataMember(Name:="ModuleComposerAuthorityGroup", EmitDefaultValue:=False)> _
		Private m_ModuleComposerAuthorityGroup As ModuleComposerAuthorityGroup
#End Region

#Region "Properties"
		Public Property ModuleComposerAuthorityGroup() As ModuleComposerAuthorityGroup
			Get
				' The new instance is stored in the serialized field, so merely reading the
				' property makes the request send a blank group instead of nothing.
				If m_ModuleComposerAuthorityGroup Is Nothing Then
					m_ModuleComposerAuthorityGroup = New ModuleComposerAuthorityGroup()
				End If
				Return m_ModuleComposerAuthorityGroup
			End Get
			Set(value As ModuleComposerAuthorityGroup)
				m_ModuleComposerAuthorityGroup = Value
			End Set
		End Property
#End Region
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
#Region "Class Members"
		''' <summary>
		''' Omitted when False, so the client reads False both for a failure and for an absent
		''' element.
		''' </summary>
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

	<MessageContract(WrapperName:="SaveModuleComposerAuthorityGroup.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="SaveModuleComposerAuthorityGroup.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
