' Defines the input message for LoadClaimControlListedAIDataAll. RequestData holds six integer
' fields and one enum field, and Request ties that class to a message through the generic argument
' of its base type. The data contract serializer reads and writes the private fields under the
' names given in each DataMember attribute. Every member omits its default value, so a field left
' at zero is not written, and the receiver sees zero in both cases.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimControlListedAIDataAll

	<DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The attribute sits on the private field, so the serializer reads and writes m_PolicyId
        ''' directly and skips the property. Renaming the property leaves the wire format unchanged,
        ''' but changing Name changes the contract.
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
                Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
                m_PolicyId = value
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
                Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
                m_PolicyImageNum = value
			End Set
		End Property

        <DataMember(EmitDefaultValue:=False, Name:="Num")>
        Private m_Num As Integer

		''' <summary>
		''' Num
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property Num() As Integer
			Get
                Return m_Num
			End Get
			Set(ByVal value As Integer)
                m_Num = value
			End Set
		End Property

		''' <summary>
		''' With EmitDefaultValue False, the enum member whose underlying value is zero is never
		''' sent. A receiver cannot tell it apart from a unit type that was never set.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="UnitType")>
		Private m_UnitType As ClaimControlUnitType

		''' <summary>
		''' Unit Type
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property UnitType() As ClaimControlUnitType
			Get
				Return m_UnitType
			End Get
			Set(ByVal value As ClaimControlUnitType)
				m_UnitType = value
			End Set
		End Property

		''' <summary>
		''' Data member names are matched case-sensitively, so the lower-case wire name versionId
		''' must stay exactly as written for both ends to agree.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="versionId")>
		Private m_versionId As Integer

		''' <summary>
		''' version Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property versionId() As Integer
			Get
				Return m_versionId
			End Get
			Set(ByVal value As Integer)
				m_versionId = value
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
		Private m_ClaimControlId As Integer

		''' <summary>
		''' Claim Control Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="PolicyTypeId")>
		Private m_PolicyTypeId As Integer

		''' <summary>
		''' Policy Type Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property PolicyTypeId() As Integer
			Get
				Return m_PolicyTypeId
			End Get
			Set(ByVal value As Integer)
				m_PolicyTypeId = value
			End Set
		End Property
	End Class

	''' <summary>
	''' WrapperName fixes the wrapper element of the message body. Client and service must use the
	''' same string for the message to bind.
	''' </summary>
	<MessageContract(WrapperName:="LoadClaimControlListedAIDataAll.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
End Namespace
