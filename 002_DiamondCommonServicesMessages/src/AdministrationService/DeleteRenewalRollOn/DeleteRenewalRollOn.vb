' Defines the messages for deleting an agency renewal roll-on, with the whole AgencyRenewalRollOn
' object passed in the request. The response returns a single Boolean outcome flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.DeleteRenewalRollOn
    ''' <summary>
    ''' The two KnownType entries register both roll-on types with the serializer, so instances of
    ''' either can be read in this contract.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(AgencyRenewalRollOn))> _
    <KnownType(GetType(AgencyRenewalRollOnView))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Nothing is omitted, so a request without a roll-on arrives with this property set to
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="RenewalRollOn", EmitDefaultValue:=False)> _
        Private m_RenewalRollOn As Policy.Agency.AgencyRenewalRollOn

        Public Property RenewalRollOn() As Policy.Agency.AgencyRenewalRollOn
            Get
                Return m_RenewalRollOn
            End Get
            Set(ByVal value As Policy.Agency.AgencyRenewalRollOn)
                m_RenewalRollOn = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The contract name keeps the double-l spelling; renaming it would change the element on
        ''' the wire and break existing callers.
        ''' </summary>
        <DataMember(Name:="OperationSuccessfull", EmitDefaultValue:=False)> _
        Private m_OperationSuccessfull As Boolean

        Public Property OperationSuccessfull() As Boolean
            Get
                Return m_OperationSuccessfull
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessfull = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteRenewalRollOn.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteRenewalRollOn.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
