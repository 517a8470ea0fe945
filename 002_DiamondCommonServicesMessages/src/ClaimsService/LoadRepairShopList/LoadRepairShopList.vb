' Defines the messages for a service call that returns claim repair shops. The request adds no
' members of its own beyond RequestDataBase, and the response holds a collection of RepairShop
' objects.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadRepairShopList

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()> _
    <KnownType(GetType(Objects.Claims.Appraisal.RepairShop))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Private Constants"


#End Region

#Region "Private Instance Variables"
        <DataMember(Name:="ClaimRepairShopList", EmitDefaultValue:=False)> _
        Private m_ClaimRepairShopList As InsCollection(Of Objects.Claims.Appraisal.RepairShop)

#End Region

#Region "Public Properties"

    Public Property ClaimRepairShopList() As InsCollection(Of Objects.Claims.Appraisal.RepairShop)
        Get
            Return m_ClaimRepairShopList
        End Get
        Set(ByVal value As InsCollection(Of Objects.Claims.Appraisal.RepairShop))
            m_ClaimRepairShopList = value
        End Set
    End Property


#End Region

        ''' <summary>
        ''' The constructor gives a new response an empty list. Data-contract deserialization does
        ''' not run constructors, though, and this getter creates nothing, so a response read from a
        ''' message without the member leaves the property Nothing.
        ''' </summary>
        Public Sub New()
        m_ClaimRepairShopList = New InsCollection(Of Objects.Claims.Appraisal.RepairShop)()
    End Sub

    End Class

    <MessageContract(WrapperName:="LoadRepairShopList.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadRepairShopList.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

    End Class

End Namespace
