Option Strict On


Namespace SecurityService.SavePasswordPolicy

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.SavePasswordPolicy
    ''' Class:      Request
    ''' <summary>This class represents the request message for SavePasswordPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="SavePasswordPolicy.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.SavePasswordPolicy
    ''' Class:      RequestData
    ''' <summary>This class represents the request data for SavePasswordPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' The whole policy travels as one data member named "PasswordPolicy". When it is Nothing
        ''' the element is omitted and the receiver gets Nothing, not an empty policy. Keep the Name
        ''' string stable to stay compatible with existing callers.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PasswordPolicy", EmitDefaultValue:=False)> Private m_PasswordPolicy As Diamond.Common.Objects.PasswordPolicy

        ''' <summary>
        ''' Gets or sets the PasswordPolicy value.
        ''' </summary>
        Public Property PasswordPolicy As Diamond.Common.Objects.PasswordPolicy
            Get
                Return m_PasswordPolicy
            End Get
            Set(value As Diamond.Common.Objects.PasswordPolicy)
                m_PasswordPolicy = value
            End Set
        End Property
    End Class

#End Region

#Region "Response Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.SavePasswordPolicy
    ''' Class:      Response
    ''' <summary>This class represents the response message for SavePasswordPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="SavePasswordPolicy.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class


    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.SavePasswordPolicy
    ''' Class:      ResponseData
    ''' <summary>This class represents the response data for SavePasswordPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' False is the Boolean default, so a False result is not written at all; the receiver
        ''' reads False both when the save reported failure and when the element is absent.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        ''' <summary>
        ''' Gets or sets the Success value.
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

#End Region

End Namespace
