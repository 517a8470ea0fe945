' Defines the request and response messages for counting claims. The caller puts policy keys in
' RequestData, which is wrapped by Request. The service returns the count in ResponseData, which
' is wrapped by Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.GetClaimCount

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' These DataMembers sit on auto-properties and have no Name, so each property name is its
        ''' wire name, and renaming a property changes the contract. An id of 0 is left out of the
        ''' message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property PolicyId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property PolicyImageNum As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property PolicyNumber As String

    End Class

    <DataContract()>
    <KnownType(GetType(ClaimDOI))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' EmitDefaultValue is off, so a ClaimCount of 0 is not written. The client then reads 0,
        ''' the same as if the element were present with 0.
        ''' </summary>
        <DataMember(Name:="ClaimCount", EmitDefaultValue:=False)>
        Private m_ClaimCount As Integer

        Public Property ClaimCount() As Integer
            Get
                Return m_ClaimCount
            End Get
            Set(value As Integer)
                m_ClaimCount = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetClaimCount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetClaimCount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
