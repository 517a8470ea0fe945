' Defines the messages for fetching receipt setup data. The request carries nothing beyond its
' base class. ResponseData returns a success flag, two option flags, and lists of CashInSource and
' Location records taken from the static-data billing types imported above. Request and Response
' bind these payloads to their wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.StaticDataManager.Objects.SystemData.Billing

Namespace BillingService.GetReceiptInfo
    ''' <summary>
    ''' Declares no members of its own, so a request sends only what RequestDataBase holds.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract(), _
     KnownType(GetType(Location)), _
     KnownType(GetType(CashInSource))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Only True is written to the message. A missing value reads as False on the other side.
        ''' </summary>
        <DataMember(Name:="DisableCreditCard", EmitDefaultValue:=False)> Private m_DisableCreditCard As Boolean
        Public Property DisableCreditCard() As Boolean
            Get
                Return m_DisableCreditCard
            End Get
            Set(ByVal value As Boolean)
                m_DisableCreditCard = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same default rule as DisableCreditCard: only True is sent.
        ''' </summary>
        <DataMember(Name:="DefaultToAccountPayment", EmitDefaultValue:=False)> Private m_DefaultToAccountPayment As Boolean
        Public Property DefaultToAccountPayment() As Boolean
            Get
                Return m_DefaultToAccountPayment
            End Get
            Set(ByVal value As Boolean)
                m_DefaultToAccountPayment = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only list created with the response. CashInSource items are added in place, and the
        ''' list is sent even when empty.
        ''' </summary>
        <DataMember(Name:="CashInSources", EmitDefaultValue:=False)> Private m_CashInSources As New Objects.InsCollection(Of CashInSource)
        Public ReadOnly Property CashInSources() As Objects.InsCollection(Of CashInSource)
            Get
                Return m_CashInSources
            End Get
        End Property

        ''' <summary>
        ''' Filled in place like CashInSources. KnownType on the class lets the serializer resolve
        ''' these Location items.
        ''' </summary>
        <DataMember(Name:="Locations", EmitDefaultValue:=False)> Private m_Locations As New Objects.InsCollection(Of Location)
        Public ReadOnly Property Locations() As Objects.InsCollection(Of Location)
            Get
                Return m_Locations
            End Get
        End Property
    End Class


    <MessageContract(WrapperName:="GetReceiptInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetReceiptInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
