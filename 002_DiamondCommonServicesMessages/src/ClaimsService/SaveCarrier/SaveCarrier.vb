' Sends one ClaimCarrier to be saved and returns a carrier id and a success flag. Each side is
' wrapped in a named message contract.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.SaveCarrier
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A new request starts with an empty carrier through this initializer. The deserializer
        ''' does not run initializers, so a carrier that was omitted arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="ClaimCarrier", EmitDefaultValue:=False)>
        Private m_ClaimCarrier As New Global.Diamond.Common.Objects.Claims.ClaimCarrier
        Public Property ClaimCarrier() As Global.Diamond.Common.Objects.Claims.ClaimCarrier
            Get
                Return m_ClaimCarrier
            End Get
            Set
                m_ClaimCarrier = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' An id of 0 is left out of the message and reads back as 0 from the field default.
        ''' </summary>
        <DataMember(Name:="ClaimCarrierId", EmitDefaultValue:=False)>
        Private m_ClaimCarrierId As Integer

        Public Property ClaimCarrierId() As Integer
            Get
                Return m_ClaimCarrierId
            End Get
            Set
                m_ClaimCarrierId = Value
            End Set
        End Property

        ''' <summary>
        ''' A False flag is not written, so the reader sees False whether the save reported failure
        ''' or the flag was never set.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set
                m_Success = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveCarrier.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveCarrier.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
