' Looks up the SystemVersion for one target product type version id. The id is dropped from the
' message when it is 0. SystemVersion has no fallback, so a response without one is read as
' Nothing and must be checked before use.
#Region "Imports"
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects
#End Region

Namespace DiamondComposerService.LoadSystemVersionByProductTypeVersion
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		''' <summary>
		''' A zero id is not written, so the service sees 0 whether the caller set it or not.
		''' </summary>
		<DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
		Private m_TargetProductTypeVersionId As Integer
#End Region

#Region "Properties"
		Public Property TargetProductTypeVersionId As Integer
			Get
				Return m_TargetProductTypeVersionId
			End Get
			Set(value As Integer)
				m_TargetProductTypeVersionId = value
			End Set
		End Property
#End Region

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Class Members"
		<DataMember(Name:="SystemVersion", EmitDefaultValue:=False)> _
		Private m_SystemVersion As SystemVersion
#End Region

#Region "Properties"
		Public Property SystemVersion As SystemVersion
			Get
				Return m_SystemVersion
			End Get
			Set(value As SystemVersion)
				m_SystemVersion = value
			End Set
		End Property
#End Region

	End Class

	<MessageContract(WrapperName:="LoadSystemVersionByProductTypeVersion.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadSystemVersionByProductTypeVersion.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
