#Region " Imports "

Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

Namespace PolicyService.ImportPackagePart
''' <summary>
''' Request to import a package part into Image from the policy given by ImportFromPolicyId.
''' </summary>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

#Region " Private Variables "

	''' <summary>
	''' The Image to import to.
	''' </summary>
	<DataMember(Name:="Image", EmitDefaultValue:=False)>
	Private m_Image As Image

	''' <summary>
	''' The policy Id to import from
	''' </summary>
	<DataMember(Name:="ImportFromPolicyId", EmitDefaultValue:=False)>
	Private m_ImportFromPolicyId As Int32

#End Region

#Region " Public Properties "

	''' <summary>
	''' Gets or sets the image that the import happened on.
	''' </summary>
	''' <value>The image.</value>
	Public Property Image() As Image
		Set(value As Image)
			m_Image = value
		End Set
		Get
			Return m_Image
		End Get
	End Property

	''' <summary>
	''' Gets or sets the the policy that was imported from.
	''' </summary>
	''' <value>
	''' The policy Id for the image imported from.
	''' </value>
	Public Property ImportFromPolicyId() As Int32
		Set(value As Int32)
			m_ImportFromPolicyId = value
		End Set
		Get
			Return m_ImportFromPolicyId
		End Get
	End Property

#End Region

End Class

''' <summary>
''' Result of the import: the image the part was saved to and any errors that came up.
''' </summary>
<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase
#Region " Private Variables "

	''' <summary>
	''' The Image that the part was saved to.
	''' </summary>
	<DataMember(Name:="Image", EmitDefaultValue:=False)>
	Private m_Image As Image

	''' <summary>
	''' The Errors incurred during the import.
	''' </summary>
	<DataMember(Name:="Errors", EmitDefaultValue:=False)>
	Private m_Errors As DiamondValidation

#End Region
#Region " Public Properties "

	''' <summary>
	''' Gets or sets the image that the import happened on.
	''' </summary>
	''' <value>The image.</value>
	Public Property Image() As Image
		Set(value As Image)
			m_Image = value
		End Set
		Get
			Return m_Image
		End Get
	End Property
#End Region
	''' <summary>
	''' Gets or sets the list of errors incurred during this process.
	''' </summary>
	''' <value>The DiamondValidation.</value>
	Public Property Errors() As DiamondValidation
		Set(value As DiamondValidation)
			m_Errors = value
		End Set
		Get
			Return m_Errors
		End Get
	End Property

End Class

''' <summary>
''' The wrapper name is part of the wire contract.
''' </summary>
<MessageContract(WrapperName:="ImportPackagePart.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="ImportPackagePart.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
