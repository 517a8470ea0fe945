' Defines the message pair for a claims-service call that takes four integer keys for a policy and
' returns one integer, the biggest listed aircraft number. RequestData carries the keys and
' ResponseData carries the result. Request and Response bind them to the generic RequestBase and
' ResponseBase as message contracts. No member does any work beyond storing its value.
Imports Diamond.Common.Objects.Claims.Payee
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.List

Namespace ClaimsService.GetBiggestListedAircraftNum
	''' <summary>
	''' Because DataContract is present, the data contract serializer writes only the DataMember
	''' fields below; the Serializable mark matters only to formatters that copy fields directly.
	''' </summary>
	<Serializable(), System.Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Each of the four keys is dropped from the message when it is 0, so the service cannot
		''' tell an unset key from one set to 0.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer
		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		<System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer
		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		<System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
		Private m_VersionId As Integer
		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(ByVal value As Integer)
				m_VersionId = value
			End Set
		End Property

		<System.Runtime.Serialization.DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Private m_PackagePartNum As Integer
		Public Property PackagePartNum() As Integer
			Get
				Return m_PackagePartNum
			End Get
			Set(ByVal value As Integer)
				m_PackagePartNum = value
			End Set
		End Property

	End Class

		'' -------------------------------------------------------------------------------------------------------
		'' Response
		'' -------------------------------------------------------------------------------------------------------
		<System.Runtime.Serialization.DataContract()> _
		<KnownType(GetType(Integer))> _
		Public Class ResponseData
			Inherits ResponseDataBase

			''' <summary>
			''' A result of 0 is omitted, so the client reads 0 both when the service returns 0 and
			''' when it never sets the value.
			''' </summary>
			<System.Runtime.Serialization.DataMember(Name:="BiggestListedAircraftNum", EmitDefaultValue:=False)> _
			Private m_BiggestListedAircraftNum As Integer
			Public Property BiggestListedAircraftNum() As Integer
				Get
					Return m_BiggestListedAircraftNum
				End Get
				Set(ByVal value As Integer)
					m_BiggestListedAircraftNum = value
				End Set
			End Property

		End Class

		''' <remarks>CS1059</remarks>
		<System.ServiceModel.MessageContract(WrapperName:="GetBiggestListedAircraftNum.Request")> _
		Public Class Request
			Inherits RequestBase(Of RequestData)

		End Class

		''' <remarks>CS1060</remarks>
		<System.ServiceModel.MessageContract(WrapperName:="GetBiggestListedAircraftNum.Response")> _
		Public Class Response
			Inherits ResponseBase(Of ResponseData)

		End Class
	End Namespace
