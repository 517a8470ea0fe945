' Defines the messages that fetch upgrade renewal offer information for a system date. The
' response returns a collection of policy Image objects and a Success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace BillingService.GetUpgradeRenewalOfferInfo
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="SysDate", EmitDefaultValue:=False)> _
        Private m_SysDate As InsDateTime

        Public Property SysDate() As InsDateTime
            Get
                Return m_SysDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_SysDate = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers Image so the serializer can write and read the items of Images.
    ''' </summary>
    <DataContract(), KnownType(GetType(Image))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        ''' <summary>
        ''' Created by the field initializer and exposed read-only, so the sender adds images to
        ''' this one collection. An empty collection is still written, since it is not Nothing.
        ''' </summary>
        <DataMember(Name:="Images", EmitDefaultValue:=False)> _
        Private m_Images As New InsCollection(Of Image)

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public ReadOnly Property Images() As InsCollection(Of Image)
            Get
                Return m_Images
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetUpgradeRenewalOfferInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetUpgradeRenewalOfferInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
