' Defines the messages for saving an agency renewal roll-on. The request carries the
' AgencyRenewalRollOn object plus an agency identifier and a company state LOB identifier. The
' response returns one Boolean flag. The request matches the DeleteRenewalRollOn request but adds
' the two identifiers.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveRenewalRollOn
    ''' <summary>
    ''' Registers AgencyRenewalRollOn and AgencyRenewalRollOnView with the serializer for this
    ''' contract.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(AgencyRenewalRollOn))> _
    <KnownType(GetType(AgencyRenewalRollOnView))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Nothing is omitted, and the receiver then gets Nothing.
        ''' </summary>
        <DataMember(Name:="RenewalRollOn", EmitDefaultValue:=False)> _
        Private m_RenewalRollOn As Policy.Agency.AgencyRenewalRollOn
        ''' <summary>
        ''' 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer
        ''' <summary>
        ''' Same rule: 0 is omitted and cannot be told apart from an unset value.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer

        Public Property RenewalRollOn() As Policy.Agency.AgencyRenewalRollOn
            Get
                Return m_RenewalRollOn
            End Get
            Set(ByVal value As Policy.Agency.AgencyRenewalRollOn)
                m_RenewalRollOn = value
            End Set
        End Property
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Keeps the double-l contract name also used by DeleteRenewalRollOn; renaming it would
        ''' change the element on the wire.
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

    <MessageContract(WrapperName:="SaveRenewalRollOn.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveRenewalRollOn.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
