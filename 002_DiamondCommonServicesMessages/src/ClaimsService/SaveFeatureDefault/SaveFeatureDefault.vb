' Defines the messages for saving feature defaults: the request carries a FeatureDefault together
' with a collection of FeatureDefaultItem entries, and the reply returns only a Success flag. The
' message classes use the wrapper names SaveDefault.Request and SaveDefault.Response rather than
' the namespace name, so clients must match those names.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.SaveFeatureDefault

#Region " Request Data "
	<DataContract()> _
	<KnownType(GetType(FeatureDefaultItem))> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Member Definitions"
		<DataMember(Name:="SaveDefault", EmitDefaultValue:=False)> _
		Private m_SaveDefault As New InsCollection(Of FeatureDefaultItem)
		<DataMember(Name:="SaveFeatureDefault", EmitDefaultValue:=False)> _
		Private m_SaveFeatureDefault As New FeatureDefault
#End Region

#Region "Properties"
		Public Property SaveDefault() As InsCollection(Of FeatureDefaultItem)
			Get
				' The guard covers what the initializer cannot. After deserialization, or after a
				' caller sets Nothing, the field may be Nothing, and this read replaces it with an
				' empty collection. That collection is then sent as an empty element rather than
				' omitted.
				If m_SaveDefault Is Nothing Then
					m_SaveDefault = New InsCollection(Of FeatureDefaultItem)
				End If
				Return m_SaveDefault
			End Get
			Set(ByVal value As InsCollection(Of FeatureDefaultItem))
				m_SaveDefault = value
			End Set
		End Property

		Public Property SaveFeatureDefault() As FeatureDefault
			Get
				' The same guard applies here, so this property never returns Nothing either.
				If m_SaveFeatureDefault Is Nothing Then
					m_SaveFeatureDefault = New FeatureDefault
				End If
				Return m_SaveFeatureDefault
			End Get
			Set(ByVal value As FeatureDefault)
				m_SaveFeatureDefault = value
			End Set
		End Property

#End Region

	End Class
#End Region

#Region " Response Data "
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Member Definitions"
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
#End Region

#Region "Properties"
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

#End Region


	End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="SaveDefault.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="SaveDefault.Response")> _
Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace
