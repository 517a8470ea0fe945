' Requests every version for one module key and returns them as CustomerVersion items. The request
' pairs a BasicMetaDataWithCsl key with an IncludeDeletedRecords flag. The response holds an
' InsCollection of versions that, unlike the lazy collections in sibling messages, stays Nothing
' until assigned.
#Region "Imports"
Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects
#End Region

Namespace DiamondComposerService.LoadAllVersionsByKey
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		<DataMember(Name:="ModuleVersionInfo", EmitDefaultValue:=False)> _
		Private m_ModuleVersionInfo As BasicMetaDataWithCsl

		''' <summary>
		''' Left out of the message when False, so the service receives False unless the caller opts
		''' in to deleted rows.
		''' </summary>
		<DataMember(Name:="IncludeDeletedRecords", EmitDefaultValue:=False)> _
		Private m_IncludeDeletedRecords As Boolean

#End Region

#Region "Properties"
		Public Property ModuleVersionInfo As BasicMetaDataWithCsl
			Get
				Return m_ModuleVersionInfo
			End Get
			Set(value As BasicMetaDataWithCsl)
				m_ModuleVersionInfo = Value
			End Set
		End Property

		Public Property IncludeDeletedRecords As Boolean
			Get
				Return m_IncludeDeletedRecords
			End Get
			Set(value As Boolean)
				m_IncludeDeletedRecords = Value
			End Set
		End Property
#End Region

	End Class

	<DataContract()> _
	<KnownType(GetType(Composer.Objects.CustomerVersion))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Class Members"
		<DataMember(Name:="Versions", EmitDefaultValue:=False)> _
		Private m_Versions As InsCollection(Of Composer.Objects.CustomerVersion)
#End Region

#Region "Properties"
		''' <summary>
		''' There is no lazy creation here, so a response sent without setting this collection
		''' arrives with Versions as Nothing, and callers must check before iterating.
		''' </summary>
		Public Property Versions As InsCollection(Of Composer.Objects.CustomerVersion)
			Get
				Return m_Versions
			End Get
			Set(value As InsCollection(Of Composer.Objects.CustomerVersion))
				m_Versions = Value
			End Set
		End Property
#End Region

		''' <summary>
		''' The serializer calls each marked method at the stage its attribute names (before
		''' writing, after writing, after reading), and that callback signature requires the
		''' StreamingContext parameter.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub
		
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub
		
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadAllVersionsByKey.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadAllVersionsByKey.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
