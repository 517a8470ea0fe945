' Defines the response payload and message wrappers for loading blackout non-renew policies: the
' response returns an InsCollection of BlackoutNonRenewPolicies and a success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects


Namespace AdministrationService.LoadBlackoutNonRenewPolicies

    <DataContract()>
    <KnownType(GetType(BlackoutNonRenewPolicies))>
    Public Class ResponseData

        Inherits ResponseDataBase


        <DataMember(Name:="NonRenewPolicies", EmitDefaultValue:=False)>
        Protected m_NonRenewPolicies As InsCollection(Of BlackoutNonRenewPolicies)
        ''' <summary>
        ''' False is not written, so a failed call and a missing flag both read as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Protected m_Success As Boolean

        ''' <summary>
        ''' Starting with an empty collection lets code that builds a response add items at once,
        ''' and the empty collection is still serialized. DataContractSerializer skips constructors
        ''' when reading, so a received response without the element has Nothing here.
        ''' </summary>
        Public Sub New()
            m_NonRenewPolicies = New InsCollection(Of BlackoutNonRenewPolicies)
        End Sub
        Public Property NonRenewPolicies() As InsCollection(Of BlackoutNonRenewPolicies)
            Get
                Return m_NonRenewPolicies
            End Get
            Set(ByVal value As InsCollection(Of BlackoutNonRenewPolicies))
                m_NonRenewPolicies = value
            End Set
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

    <MessageContract(WrapperName:="LoadBlackoutNonRenewPolicies.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadBlackoutNonRenewPolicies.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
