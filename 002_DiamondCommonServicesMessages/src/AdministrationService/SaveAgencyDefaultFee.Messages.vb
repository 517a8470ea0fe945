' Messages for saving an agency default fee. The request carries one AgencyDefaultFee object and
' the response reports Success, inside the SaveAgencyDefaultFee request and response envelopes.
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService
Namespace SaveAgencyDefaultFee

    ''' <summary>
    ''' Registers BusinessData from the billing objects as a known type for this request contract.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(BusinessData))>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' When this field is Nothing, no AgencyDefaultFee element is sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyDefaultFee", EmitDefaultValue:=False)>
        Private m_AgencyDefaultFee As AgencyDefaultFee

        Public Property AgencyDefaultFee() As AgencyDefaultFee
            Get
                Return m_AgencyDefaultFee
            End Get
            Set(ByVal value As AgencyDefaultFee)
                m_AgencyDefaultFee = value
            End Set
        End Property


    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is omitted, so the receiver reads False both when it was set and when it
        ''' was absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyDefaultFee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyDefaultFee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
End Namespace
