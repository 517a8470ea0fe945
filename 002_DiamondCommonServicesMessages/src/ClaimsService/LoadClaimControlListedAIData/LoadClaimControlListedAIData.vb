' Defines the message pair that loads one listed ClaimAI record for a claim control. RequestData,
' carried by Request, identifies the policy image, the two entry numbers, the unit type, the
' version, the claim control and the policy type. ResponseData, carried by Response, returns a
' ClaimAI with a Success flag. Every member sets EmitDefaultValue to False, so zero numbers, a
' zero unit type, False and Nothing are all left out of the messages and arrive as their defaults.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.LoadClaimControlListedAIData

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32
		''' <summary>
		''' Num and AdditionalInterestNum are separate numbers. Each is omitted when it is zero, so
		''' a receiver sees zero whether the caller passed zero or left it unset.
		''' </summary>
		<DataMember(Name:="Num", EmitDefaultValue:=False)> Private m_Num As Int32
		<DataMember(Name:="AdditionalInterestNum", EmitDefaultValue:=False)> Private m_AdditionalInterestNum As Int32
		''' <summary>
		''' A ClaimControlUnitType with underlying value zero is not written and reads back as that
		''' same zero value.
		''' </summary>
		<DataMember(Name:="UnitType", EmitDefaultValue:=False)> Private m_UnitType As ClaimControlUnitType
        ''' <summary>
        ''' This wire name starts with a lower-case v, unlike the other members. Data contract names
        ''' match by exact case, so a peer must use versionId.
        ''' </summary>
        <DataMember(Name:="versionId", EmitDefaultValue:=False)> Private m_versionId As Integer
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        <DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)> Private m_PolicyTypeId As Integer

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(Value As Int32)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(Value As Int32)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property Num() As Int32
            Get
                Return m_Num
            End Get
            Set(Value As Int32)
                m_Num = value
            End Set
        End Property

        Public Property AdditionalInterestNum() As Int32
            Get
                Return m_AdditionalInterestNum
            End Get
            Set(Value As Int32)
                m_AdditionalInterestNum = value
            End Set
        End Property

        Public Property UnitType() As ClaimControlUnitType
            Get
                Return m_UnitType
            End Get
            Set(Value As ClaimControlUnitType)
                m_UnitType = value
            End Set
        End Property

        Public Property versionId() As Integer
            Get
                Return m_versionId
            End Get
            Set(Value As Integer)
                m_versionId = value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(Value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property PolicyTypeId() As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(Value As Integer)
                m_PolicyTypeId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A ClaimAI that is Nothing is omitted and arrives as Nothing, so a receiver should check
        ''' for Nothing before using it.
        ''' </summary>
        <DataMember(Name:="ClaimAI", EmitDefaultValue:=False)> Private m_ClaimAI As ClaimAI
        ''' <summary>
        ''' False is not written, so a receiver sees False both when the operation reported failure
        ''' and when the flag was never set.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property ClaimAI() As ClaimAI
            Get
                Return m_ClaimAI
            End Get
            Set(Value As ClaimAI)
                m_ClaimAI = Value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(Value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadClaimControlListedAIData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="LoadClaimControlListedAIData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
