' Declares the messages for a rental-coverage call. The request sends a policy id, a policy image
' number and a vehicle number, and the response returns a rental id and a success flag. Both are
' wrapped through RequestBase and ResponseBase.
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

#Region "Namespace: LoadRentalCoverage"

Namespace ClaimsService.LoadRentalCoverage


    ''' <summary>
    ''' The policy id, image number and vehicle number are each dropped from the message when they
    ''' are 0.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Private m_VehicleNum As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property PolicyId As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        Public Property VehicleNum As Integer
            Get
                Return Me.m_VehicleNum
            End Get
            Set(ByVal value As Integer)
                Me.m_VehicleNum = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' RentalId stays 0 unless it is set, and a 0 value is not sent.
        ''' </summary>
        <DataMember(Name:="RentalId", EmitDefaultValue:=False)>
        Private m_RentalId As Integer

        ''' <summary>
        ''' With EmitDefaultValue False, a False result is not written. The receiver finds the
        ''' member missing and reads False, the same as if it had been sent.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property RentalId As Integer
            Get
                Return Me.m_RentalId
            End Get
            Set(ByVal value As Integer)
                Me.m_RentalId = value
            End Set
        End Property

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' LoadRentalCoverageRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadRentalCoverage.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadRentalCoverageResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadRentalCoverage.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
