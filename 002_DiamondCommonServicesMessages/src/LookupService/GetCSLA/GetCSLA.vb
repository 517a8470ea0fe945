' Defines the WCF message contracts to fetch CSLA entries. RequestData has no members of its own,
' and ResponseData returns CSLAs as a collection of Lookup.GetCSLA objects, registered as a known
' type.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Lookup
Imports Diamond.Common.Objects

Namespace LookupService.GetCSLA
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class
#End Region

#Region " ResponseData "
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Lookup.GetCSLA))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " CSLAs "
		<DataMember(Name:="CSLAs", EmitDefaultValue:=False)> Dim m_CSLAs As InsCollection(Of Diamond.Common.Objects.Lookup.GetCSLA)
		''' <summary>
		''' The collection stays Nothing until it is set. A Nothing value is left out of the message
		''' and arrives as Nothing, so readers must check before iterating.
		''' </summary>
		Public Property CSLAs() As InsCollection(Of Diamond.Common.Objects.Lookup.GetCSLA)
			Get
				Return m_CSLAs
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Lookup.GetCSLA))
				m_CSLAs = value
			End Set
		End Property
#End Region
		''' <summary>
		''' The serializer calls these three methods before writing, after writing and after reading
		''' a ResponseData. Their bodies are empty, so the fields are written and read exactly as
		''' set.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
	End Class
#End Region

#Region " Request "
	<MessageContract(WrapperName:="GetCSLA.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()

		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="GetCSLA.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()

		End Sub
	End Class
#End Region

End Namespace
