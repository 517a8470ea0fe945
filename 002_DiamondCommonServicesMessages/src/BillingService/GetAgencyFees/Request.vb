' Defines the messages that fetch agency fees for a given system date. The response returns the
' fees as a collection of AgencyCommissionAgencyFee objects, along with a Success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace BillingService.GetAgencyFees
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' SysDate is an InsDateTime reference, so it is left out of the message when Nothing.
        ''' </summary>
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
    ''' KnownType registers AgencyCommissionAgencyFee with the serializer so the items in
    ''' PolicyInfos can be written and read.
    ''' </summary>
    <DataContract(), KnownType(GetType(AgencyCommissionAgencyFee))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The field initializer gives every instance built in code a collection. The property is
        ''' read-only, so callers add fees to it rather than replacing it. An empty collection is
        ''' not Nothing, so it is still written.
        ''' </summary>
        <DataMember(Name:="PolicyInfos", EmitDefaultValue:=False)> _
        Private m_PolicyInfos As New InsCollection(Of AgencyCommissionAgencyFee)

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public ReadOnly Property PolicyInfos() As InsCollection(Of AgencyCommissionAgencyFee)
            Get
                Return m_PolicyInfos
            End Get
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetAgencyFees.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetAgencyFees.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
