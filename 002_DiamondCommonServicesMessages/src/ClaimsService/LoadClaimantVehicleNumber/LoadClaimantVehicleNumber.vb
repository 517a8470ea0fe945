' Declares the messages for looking up a claimant vehicle number. The request sends a claim
' control id, a package part number and a driver number, and the response returns one integer.
' Both are wrapped through RequestBase and ResponseBase.
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

#Region "Namespace: LoadClaimantVehicleNumber"

Namespace ClaimsService.LoadClaimantVehicleNumber


    ''' <summary>
    ''' All three ids are Integer members that are dropped from the message when they are 0. A
    ''' receiver therefore cannot tell an explicit 0 from a value that was never sent.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Private m_PackagePartNum As Integer

        <DataMember(Name:="DriverNum", EmitDefaultValue:=False)>
        Private m_DriverNum As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimControlId As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property PackagePartNum As Integer
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PackagePartNum = value
            End Set
        End Property

        Public Property DriverNum As Integer
            Get
                Return Me.m_DriverNum
            End Get
            Set(ByVal value As Integer)
                Me.m_DriverNum = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' This response holds only an integer, so it declares no KnownType.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' The result is written only when it is nonzero. A 0 result is sent as a missing member
        ''' and read back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlVehicleNumber", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicleNumber As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimControlVehicleNumber As Integer
            Get
                Return Me.m_ClaimControlVehicleNumber
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlVehicleNumber = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' LoadClaimantVehicleNumberRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimantVehicleNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadClaimantVehicleNumberResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimantVehicleNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
