' Message types for the SaveClaimFirmAttorney service call. The caller puts an Attorney object in
' RequestData, which travels inside Request. The reply carries a Success flag in Responsedata
' inside Response. The data classes are serialized through their private fields, not their
' properties.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveClaimFirmAttorney
    ''' <summary>
    ''' The contract name Attorney replaces the class name in the message, so renaming the class
    ''' does not change what goes over the wire.
    ''' </summary>
    <DataContract(Name:="Attorney")>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="Attorney", EmitDefaultValue:=False)>
        Private m_Attorney As New Objects.Claims.Claimant.Attorney

        Public Property Attorney() As Objects.Claims.Claimant.Attorney
            Get
                Return m_Attorney
            End Get
            Set(value As Objects.Claims.Claimant.Attorney)
                m_Attorney = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class Responsedata
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveClaimFirmAttorney.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveClaimFirmAttorney.Response")>
    Public Class Response
        Inherits ResponseBase(Of Responsedata)

    End Class

End Namespace
