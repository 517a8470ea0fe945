' Declares the messages for LoadClaimControlListedVehicles. The request is keyed by policy id,
' policy image number and package part number. The response carries a collection of
' ClaimControlVehicle items and a Success flag. Option Strict On forbids implicit narrowing
' conversions and late binding in this file. The response has three serialization callbacks that
' the serializer calls before writing, after writing and after reading; they are empty, so they
' change nothing as written.
Option Strict On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadClaimControlListedVehicles

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Like every member here, this id is written only when it is nonzero. The receiver reads
		''' zero when it is missing.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
		Private m_PolicyId As Integer

		''' <summary>
		''' Policy Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property PolicyId() As Integer
			Get
				Return Me.m_PolicyId
			End Get
			Set(ByVal value As Integer)
				Me.m_PolicyId = value
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
		Private m_PolicyImageNum As Integer

		''' <summary>
		''' Policy Image Num
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property PolicyImageNum() As Integer
			Get
				Return Me.m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				Me.m_PolicyImageNum = value
			End Set
		End Property


		''' <summary>
		''' A package part number of zero is left out of the request and arrives as zero, the same
		''' as an unset value.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="PackagePartNum")>
		Private m_PackagePartNum As Integer

		''' <summary>
		''' Package Part Num
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property PackagePartNum() As Integer
			Get
				Return Me.m_PackagePartNum
			End Get
			Set(ByVal value As Integer)
				Me.m_PackagePartNum = value
			End Set
		End Property
	End Class

	<DataContract()>
	<KnownType(GetType(Claims.ClaimControl.ClaimControlVehicle))>
	Public Class ResponseData
		Inherits ResponseDataBase


		''' <summary>
		''' The getter returns the field as it is. A collection left as Nothing is omitted on send
		''' and comes back as Nothing, so callers must test for Nothing before iterating.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlVehicles")>
		Private m_ClaimControlVehicles As InsCollection(Of Claims.ClaimControl.ClaimControlVehicle)

		''' <summary>
		''' Claim Control Vehicles
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlVehicles() As InsCollection(Of Claims.ClaimControl.ClaimControlVehicle)
			Get
				Return Me.m_ClaimControlVehicles
			End Get
			Set(ByVal value As InsCollection(Of Claims.ClaimControl.ClaimControlVehicle))
				Me.m_ClaimControlVehicles = value
			End Set
		End Property

		''' <summary>
		''' Only True is carried explicitly. A response that never set Success reads back as False.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="Success")>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>
		''' Called before object is serialized
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		''' <summary>
		''' Called after objectserialization
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		''' <summary>
		''' Called after deserialization
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub
	End Class


	''' <summary>
	''' Request pairs this namespace's RequestData with the shared request base through its generic
	''' argument. The wrapper name identifies the message on the wire.
	''' </summary>
	<MessageContract(WrapperName:="LoadClaimControlListedVehicles.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadClaimControlListedVehicles.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
