' Declares the messages for loading one repair shop by ClaimRepairShopId. The response returns a
' RepairShop object and a success flag, and both payloads are wrapped through RequestBase and
' ResponseBase.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims.Appraisal
Imports System.ServiceModel

#Region "Namespace: LoadRepairShopDetails"

Namespace ClaimsService.LoadRepairShopDetails

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The id is omitted from the message when it is 0. This class has no explicit constructor.
        ''' </summary>
        <DataMember(Name:="ClaimRepairShopId", EmitDefaultValue:=False)>
        Private m_ClaimRepairShopId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimRepairShopId As Integer
            Get
                Return Me.m_ClaimRepairShopId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimRepairShopId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' RepairShop is not created lazily, so it is Nothing until assigned or when the message left
    ''' it out. A False Success is not written and reads back as False.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="RepairShop", EmitDefaultValue:=False)>
        Private m_RepairShop As RepairShop

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Public Properties "

        Public Property RepairShop As RepairShop
            Get
                Return Me.m_RepairShop
            End Get
            Set(ByVal value As RepairShop)
                Me.m_RepairShop = value
            End Set
        End Property

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

#End Region

    End Class


    <System.ServiceModel.MessageContract(WrapperName:="LoadRepairShopDetails.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadRepairShopDetails.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
