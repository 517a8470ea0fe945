' Defines the request and response messages for a service call that returns agency statement
' commission details. The request adds nothing to its base, so callers send only what
' `RequestDataBase` carries. The response returns a collection of `AgencyBillCommission` items and
' a `Success` flag. `Request` and `Response` wrap these bodies in named message contracts.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetAgencyStatementCommissionInfo

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()> _
    <KnownType(GetType(Objects.Policy.Agency.AgencyBillCommission))> _
     Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The field is created with an empty collection so a newly built response never returns
        ''' Nothing. `DataContractSerializer` does not run field initializers when it deserializes,
        ''' so a message that omits this member can leave it Nothing on the receiving side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyInfos")> _
        Private m_PolicyInfos As New Objects.InsCollection(Of Objects.Policy.Agency.AgencyBillCommission)

        <DataMember(EmitDefaultValue:=False, Name:="Success")> _
        Private m_Success As Boolean

        ''' <summary>
        ''' The property is read-only, so callers fill the existing collection rather than replacing
        ''' it.
        ''' </summary>
        Public ReadOnly Property PolicyInfos() As Objects.InsCollection(Of Objects.Policy.Agency.AgencyBillCommission)
            Get
                Return m_PolicyInfos
            End Get
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name is the message element name on the wire, so clients and service must use
    ''' the same spelling.
    ''' </summary>
    <MessageContract(WrapperName:="GetAgencyStatementCommmissionInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetAgencyStatementCommmissionInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
