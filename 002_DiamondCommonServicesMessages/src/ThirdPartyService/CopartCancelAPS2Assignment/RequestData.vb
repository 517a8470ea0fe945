' Declares the request data for cancelling an APS2 assignment. It carries the same vehicle,
' salvage auction number, company and auction type members as the add operation. The DataMember
' attributes sit on the private fields, so the serializer bypasses the lazy vehicle getter.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.ThirdParty.Copart

Namespace ThirdPartyService.CopartCancelAPS2Assignment
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "
        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicle As ClaimControlVehicle

        ''' <summary>
        ''' As a Byte this ranges from 0 to 255. A value of 0 equals the default and is not emitted.
        ''' </summary>
        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
        Private m_SalvageAuctionNum As Byte

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        <DataMember(Name:="AuctionTypeId", EmitDefaultValue:=False)>
        Private m_AuctionTypeId As Integer

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Returns a new empty vehicle when the field is Nothing and keeps it. Reading this
        ''' property before sending therefore makes the vehicle appear in the message.
        ''' </summary>
        Public Property ClaimControlVehicle() As ClaimControlVehicle
            Get
                If m_ClaimControlVehicle Is Nothing Then
                    m_ClaimControlVehicle = New ClaimControlVehicle()
                End If
                Return m_ClaimControlVehicle
            End Get
            Set(ByVal value As ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property

        Public Property SalvageAuctionNum() As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(ByVal value As Byte)
                m_SalvageAuctionNum = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                m_CompanyId = value
            End Set
        End Property

        ''' <summary>
        ''' A value of zero is omitted from the message and arrives as 0, the same as an unset
        ''' value.
        ''' </summary>
        Public Property AuctionTypeId As Integer
            Get
                Return m_AuctionTypeId
            End Get
            Set(value As Integer)
                m_AuctionTypeId = value
            End Set
        End Property

#End Region

#Region " Constructors "
        Public Sub New()
        End Sub
#End Region

    End Class
End Namespace
