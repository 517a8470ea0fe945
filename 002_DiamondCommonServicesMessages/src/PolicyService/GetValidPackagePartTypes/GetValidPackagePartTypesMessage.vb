' Defines the message pair that asks which package part types are valid for a given policy image.
' The request names the policy by PolicyId and PolicyImageNum, and the response returns a
' collection of PackagePartType. Both payloads serialize through their private fields, and Request
' and Response wrap them through RequestBase and ResponseBase under named message wrappers.
#Region " Imports "

Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

Namespace PolicyService.GetValidPackagePartTypes
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

#Region " Private Variables "
	''' <summary>
	''' Holds the PolicyId.
	''' </summary>
	<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
	Private m_PolicyId As Int32

	''' <summary>
	''' Holds the PolicyImageNum.
	''' </summary>
	<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
	Private m_PolicyImageNum As Int32

#End Region

#Region " Public Properties "

	Public Property PolicyId() As Int32
		Get
			Return m_PolicyId
		End Get
		Set(value As Int32)
			m_PolicyId = value
		End Set
	End Property

	Public Property PolicyImageNum() As Int32
		Get
			Return m_PolicyImageNum
		End Get
		Set(value As Int32)
			m_PolicyImageNum = value
		End Set
	End Property

#End Region

End Class

''' <summary>
''' PackagePartTypes has a plain getter, unlike the lazily created collections in the inspection and
''' filing responses. A receiver therefore gets Nothing when the sender left it unset, because an
''' unset reference is omitted from the message.
''' </summary>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

#Region " Private Variables "
	''' <summary>
	''' Holds the PackagePartTypes.
	''' </summary>
	<DataMember(Name:="PackagePartTypes", EmitDefaultValue:=False)>
	Private m_PackagePartTypes As InsCollection(Of PackagePartType)


#End Region

#Region " Public Properties "

	''' <summary>
	''' Gets or sets the valid Package Part Types.
	''' </summary>
	Public Property PackagePartTypes() As InsCollection(Of PackagePartType)
		Get
			Return m_PackagePartTypes
		End Get
		Set(value As InsCollection(Of PackagePartType))
			m_PackagePartTypes = value
		End Set
	End Property

	''' <summary>
	''' The three serialization callbacks have empty bodies, so the serializer calls them but they
	''' alter nothing.
	''' </summary>
	<OnSerializing()>
	Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
	End Sub


#End Region

End Class

<MessageContract(WrapperName:="GetValidPackagePartTypes.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="GetValidPackagePartTypes.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
