Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadOpenProductTypeVersions
''' <summary>
''' Represents the request data to load all open Product Type Versions
''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		''' <summary>
		''' The customer id is a Short, so only values from -32768 to 32767 fit.
		''' </summary>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		Private m_CustomerId As Short

		''' <summary>
		''' An EarliestVersionId of 0 is not emitted and the receiver sees 0, so 0 cannot be told
		''' apart from an unset value.
		''' </summary>
		<DataMember(Name:="EarliestVersionId", EmitDefaultValue:=False)> _
		Private m_EarliestVersionId As Integer
#End Region

#Region "Properties"
		Public Property CustomerId As Short
			Get
				Return m_CustomerId
			End Get
			Set(value As Short)
				m_CustomerId = Value
			End Set
		End Property

		''' <summary>
		''' Represents the earliest product type version id.
		''' </summary>
		Public Property EarliestVersionId() As Integer
			Get
				Return m_EarliestVersionId
			End Get
			Set(value As Integer)
				m_EarliestVersionId = Value
			End Set
		End Property
#End Region
	End Class

''' <summary>
''' Represents response data to load open Product Type Versions
''' </summary>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
#Region "Class Members"
		''' <summary>
		''' The field stays Nothing until the property is read; the property replaces Nothing with
		''' an empty collection.
		''' </summary>
		<DataMember(Name:="ProductTypeVersions", EmitDefaultValue:=False)> _
		Private m_ProductTypeVersions As InsCollection(Of Composer.Objects.ProductTypeVersion)
#End Region
#Region "Properties"
		''' <summary>
		''' Represents collection of ProductTypeVersion found by customer
		''' </summary>
		Public Property ProductTypeVersions As InsCollection(Of Composer.Objects.ProductTypeVersion)
			Get
				If m_ProductTypeVersions Is Nothing Then
					m_ProductTypeVersions = New InsCollection(Of Composer.Objects.ProductTypeVersion)()
				End If
				Return m_ProductTypeVersions
			End Get
			Set(value As InsCollection(Of Composer.Objects.ProductTypeVersion))
				m_ProductTypeVersions = value
			End Set
		End Property
#End Region
	End Class

	''' <summary>
	''' These wrapper names are fixed on the wire, and renaming them breaks existing clients.
	''' </summary>
	<MessageContract(WrapperName:="LoadOpenProductTypeVersions.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="LoadOpenProductTypeVersions.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
