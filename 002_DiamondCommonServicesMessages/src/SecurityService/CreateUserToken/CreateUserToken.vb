Namespace SecurityService.CreateUserToken

    ''' <summary>
    ''' This is the object data contract used to transmit the Request data.
    ''' </summary>
    ''' <remarks></remarks>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Properties "

        ''' <summary>
        '''  The device description to go with the trusted device
        ''' </summary>
        ''' <remarks></remarks>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property DeviceDescription As String

        ''' <summary>
        '''  The trusted security token found in the browser or mobile device
        ''' </summary>
        ''' <remarks></remarks>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property TrustedSecurityToken As String

        ''' <summary>
        '''  The security code
        ''' </summary>
        ''' <remarks></remarks>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property SecurityCode As String

#End Region

    End Class

    ''' <summary>
    ''' This is the object data contract used to transmit the Response data.
    ''' </summary>
    ''' <remarks></remarks>
    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Properties "

        ''' <summary>
        ''' Without a Name, the wire name is the property name. Only Nothing is omitted, so an empty
        ''' string is still sent. An absent Result arrives as Nothing, because nothing here converts
        ''' it to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property Result As String

#End Region

    End Class

    ''' <summary>
    ''' The WrapperName must stay identical on client and service for the message to be matched.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="CreateUserToken.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="CreateUserToken.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
