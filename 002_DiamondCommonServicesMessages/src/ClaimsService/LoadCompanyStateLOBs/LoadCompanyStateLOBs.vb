' Defines a request with no members and a reply that carries a collection of VersionSetup items,
' wrapped in LoadCompanyStateLOBs message classes.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace ClaimsService.LoadCompanyStateLOBs

#Region " Request Data "
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase


#Region "Properties"
#End Region
	End Class
#End Region

#Region " Response Data "
	<DataContract()> _
	<KnownType(GetType(VersionSetup))> _
	Public Class ResponseData
		Inherits ResponseDataBase


#Region "Member Definitions"
		''' <summary>
		''' The initializer does not run on deserialization, and a Nothing collection is not
		''' emitted. A reply without this element therefore yields Nothing from the property rather
		''' than an empty collection. An empty collection, by contrast, is written and comes back
		''' empty.
		''' </summary>
		<DataMember(Name:="LoadCompanyStateLOBs", EmitDefaultValue:=False)> _
		Private m_LoadCompanyStateLOBs As New InsCollection(Of VersionSetup)
#End Region

#Region "Properties"
		Public Property LoadCompanyStateLOBs() As InsCollection(Of VersionSetup)
			Get
				Return m_LoadCompanyStateLOBs
			End Get
			Set(ByVal value As InsCollection(Of VersionSetup))
				m_LoadCompanyStateLOBs = value
			End Set
		End Property
#End Region


	End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="LoadCompanyStateLOBs.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="LoadCompanyStateLOBs.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace
