' Defines the messages that ask for claim sub-coverages by a coverage code id and return them as a
' collection of VersionSetup items; the KnownType attribute lets the serializer accept that item
' type inside the collection.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace ClaimsService.LoadClaimsubCoveragesForFeatureDefault

#Region " Request Data "
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Member Definitions"
		<DataMember(Name:="CoverageCodeID", EmitDefaultValue:=False)> _
		Private m_CoverageCodeID As Integer
#End Region

#Region "Properties"
		Public Property CoverageCodeID() As Integer
			Get
				Return m_CoverageCodeID
			End Get
			Set(ByVal value As Integer)
				m_CoverageCodeID = value
			End Set
		End Property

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
		''' The New initializer gives a ready collection only to objects built in code. A reply
		''' whose collection was Nothing omits the element, and the serializer does not run the
		''' initializer. The field then stays Nothing, and the getter has no guard, so readers
		''' should check for Nothing.
		''' </summary>
		<DataMember(Name:="LoadClaimSubCoverages", EmitDefaultValue:=False)> _
		Private m_LoadClaimSubCoverages As New InsCollection(Of VersionSetup)
#End Region

#Region "Properties"

		Public Property LoadClaimSubCoverages() As InsCollection(Of VersionSetup)
			Get
				Return m_LoadClaimSubCoverages
			End Get
			Set(ByVal value As InsCollection(Of VersionSetup))
				m_LoadClaimSubCoverages = value
			End Set
		End Property


#End Region
	End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="LoadClaimsubCoveragesForFeatureDefault.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="LoadClaimsubCoveragesForFeatureDefault.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace
