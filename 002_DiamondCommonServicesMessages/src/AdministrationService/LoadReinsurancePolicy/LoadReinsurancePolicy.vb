' Defines the messages for loading a single reinsurance policy by its ID. The request carries the
' ID, and the response returns the ReinsurancePolicy object together with a success flag. Each
' data class is the type argument of the generic request or response base, under the
' LoadReinsurancePolicy wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadReinsurancePolicy
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An ID of 0 is not written and reads back as 0 on the service side.
        ''' </summary>
        <DataMember(Name:="ReinsurancePolicyId", EmitDefaultValue:=False)> Private m_ReinsurancePolicyId As Integer

        Public Property ReinsurancePolicyId() As Integer
            Get
                Return Me.m_ReinsurancePolicyId
            End Get
            Set(value As Integer)
                Me.m_ReinsurancePolicyId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers ReinsurancePolicy with the DataContractSerializer so that instances held
    ''' in the field can be written and read.
    ''' </summary>
    <DataContract(), KnownType(GetType(ReinsurancePolicy))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' When no policy is set, the element is omitted and the receiver sees Nothing, so the
        ''' policy and the success flag are read separately.
        ''' </summary>
        <DataMember(Name:="ReinsurancePolicy", EmitDefaultValue:=False)> Private m_ReinsurancePolicy As ReinsurancePolicy
        ''' <summary>
        ''' False is omitted from the message and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property ReinsurancePolicy() As ReinsurancePolicy
            Get
                Return Me.m_ReinsurancePolicy
            End Get
            Set(value As ReinsurancePolicy)
                Me.m_ReinsurancePolicy = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    'Declares the message body for the request message
    <MessageContract(WrapperName:="LoadReinsurancePolicy.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="LoadReinsurancePolicy.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
