' Messages for saving one ClaimInitialReserve, the same type LoadInitialReserve returns, with a
' Boolean SaveSuccessful in reply. Both data members are left out of the message when they hold
' their defaults.
Namespace ClaimsService.SaveInitialReserve
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Unlike the load responses, this field has no initializer. A new request holds Nothing
        ''' until a reserve is assigned, and while it is Nothing the element is not sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimInitialReserve", EmitDefaultValue:=False)>
        Private m_ClaimInitialReserve As Common.Objects.Claims.ClaimInitialReserve

        Public Property ClaimInitialReserve() As Common.Objects.Claims.ClaimInitialReserve
            Get
                Return m_ClaimInitialReserve
            End Get
            Set(value As Common.Objects.Claims.ClaimInitialReserve)
                m_ClaimInitialReserve = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, so an absent element and a failed save look alike to the receiver.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SaveSuccessful", EmitDefaultValue:=False)>
        Private m_SaveSuccessful As Boolean

        Public Property SaveSuccessful() As Boolean
            Get
                Return m_SaveSuccessful
            End Get
            Set(value As Boolean)
                m_SaveSuccessful = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveInitialReserve.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveInitialReserve.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
