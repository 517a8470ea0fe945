' Defines the TotalAmountBilled messages. The request picks the charges to total by policy id,
' renewal version and charges/credits type id, with flags to include future-paid premium and to
' exclude adjustments. The response returns a success flag with a total billed amount and a total
' future billed amount. Every member uses EmitDefaultValue:=False, so zero ids, False flags and
' zero totals never appear on the wire and are read back as their defaults.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.TotalAmountBilled

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' The property summary treats 0 as the value to ignore, and 0 is also the value that is
        ''' omitted. As a result, an unset RenewalVer and an explicit 0 send identical messages.
        ''' </summary>
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Private m_RenewalVer As Integer

        ''' <summary>
        ''' A plain Integer rather than an enum. A value of 0 is not written, so an unset type id
        ''' sends no element, which is the case the property remarks describe.
        ''' </summary>
        <DataMember(Name:="ChargesCreditsTypeId", EmitDefaultValue:=False)>
        Private m_ChargesCreditsTypeId As Integer

        ''' <summary>
        ''' Both flags default to False and are written only when True, so a request that sets
        ''' neither sends no flag elements.
        ''' </summary>
        <DataMember(Name:="IncludeFutures", EmitDefaultValue:=False)>
        Private m_IncludeFutures As Boolean

        <DataMember(Name:="ExcludeAdjustments", EmitDefaultValue:=False)>
        Private m_ExcludeAdjustments As Boolean

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Compare the RenewalVer of the charges to this value.  Ignored if zero.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property RenewalVer As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(value As Integer)
                m_RenewalVer = value
            End Set
        End Property

        ''' <summary>
        ''' Only sum up the ChargesCredits for this ChargesCreditsTypeId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>When not specified, all PolicyChg for the PolicyId/RenewalVer are summed up.</remarks>
        Public Property ChargesCreditsTypeId As Integer
            Get
                Return m_ChargesCreditsTypeId
            End Get
            Set(value As Integer)
                m_ChargesCreditsTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Includes the Premium for which the BillType = FuturePaid in the total.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property IncludeFutures As Boolean
            Get
                Return m_IncludeFutures
            End Get
            Set(value As Boolean)
                m_IncludeFutures = value
            End Set
        End Property

        ''' <summary>
        ''' Determines if Adjustments are not to be included in the total.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ExcludeAdjustments As Boolean
            Get
                Return m_ExcludeAdjustments
            End Get
            Set(value As Boolean)
                m_ExcludeAdjustments = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' Both totals are Decimal. A total of 0D is not written and reads back as 0D; for example,
        ''' a policy with nothing billed still shows TotalAmountBilled = 0 on the receiver.
        ''' </summary>
        <DataMember(Name:="TotalAmountBilled", EmitDefaultValue:=False)>
        Private m_TotalAmountBilled As Decimal

        <DataMember(Name:="TotalFutureBilled", EmitDefaultValue:=False)>
        Private m_TotalFutureBilled As Decimal

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property TotalAmountBilled As Decimal
            Get
                Return m_TotalAmountBilled
            End Get
            Set(value As Decimal)
                m_TotalAmountBilled = value
            End Set
        End Property

        Public Property TotalFutureBilled As Decimal
            Get
                Return m_TotalFutureBilled
            End Get
            Set(value As Decimal)
                m_TotalFutureBilled = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The wrapper name TotalAmountBilled.Request is the element name on the wire, so changing it
    ''' changes the message contract for both sides.
    ''' </summary>
    <MessageContract(WrapperName:="TotalAmountBilled.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="TotalAmountBilled.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
