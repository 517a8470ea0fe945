Namespace SecurityService.InitializePhoneConfiguration

    ''' <summary>
    ''' This is the object data contract used to transmit the Request data.
    ''' </summary>
    ''' <remarks></remarks>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Properties "

        ''' <summary>
        '''  The phone description value to send
        ''' </summary>
        ''' <remarks></remarks>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property PhoneInfo As Objects.Security.UsersMFASettingsPhoneInfo

        ''' <summary>
        ''' Indicates whether to reset all settings (delete and re-initialize) or just re-initialize
        ''' </summary>
        ''' <remarks></remarks>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property Reset As Boolean

        ''' <summary>
        ''' The user ID. Leave zero to default to the current login user
        ''' </summary>
        ''' <remarks></remarks>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property UserId As Integer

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

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property Result As Boolean

#End Region

    End Class

    ''' <summary>
    ''' The WrapperName names the request body wrapper, so client and service must send and expect
    ''' the same string. The RequestData members have no Name, so renaming a property changes its
    ''' wire name.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="InitializePhoneConfiguration.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' The response wrapper name must match on both ends in the same way as the request's.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="InitializePhoneConfiguration.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
