Option Strict On


Namespace SecurityService.UpdateUserIsLocked

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.UpdateUserIsLocked
    ''' Class:      Request
    ''' <summary>
    ''' This class represents the request message for UpdateUserIsLocked.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="UpdateUserIsLocked.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.UpdateUserIsLocked
    ''' Class:      RequestData
    ''' <summary>
    ''' This class represents the request data for UpdateUserIsLocked.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' The wire name is "UsersID" with a capital D, unlike "UsersId" in other security
        ''' contracts; XML element names are case-sensitive, so the two are different members and
        ''' cannot be unified without breaking callers. A UsersID of 0 is omitted and read back as
        ''' 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="UsersID", EmitDefaultValue:=False)> Private m_UsersID As Integer
        ''' <summary>
        ''' Unlocking sends IsLocked = False, which EmitDefaultValue drops from the message; the
        ''' receiver still reads False because that is the Boolean default, so an unlock request
        ''' carries no IsLocked element at all.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="IsLocked", EmitDefaultValue:=False)> Private m_IsLocked As Boolean

        ''' <summary>
        ''' Gets or sets a Users ID.
        ''' </summary>
        Public Property UsersID As Integer
            Get
                Return m_UsersID
            End Get
            Set(value As Integer)
                m_UsersID = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets a Lock.
        ''' </summary>
        Public Property IsLocked As Boolean
            Get
                Return m_IsLocked
            End Get
            Set(value As Boolean)
                m_IsLocked = value
            End Set
        End Property
    End Class

#End Region

#Region "Response Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.UpdateUserIsLocked
    ''' Class:      Response
    ''' <summary>
    ''' This class represents the response message for UpdateUserIsLocked.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="UpdateUserIsLocked.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.UpdateUserIsLocked
    ''' Class:      ResponseData
    ''' <summary>
    ''' This class represents the response data for UpdateUserIsLocked.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted and read back as False, the same as a missing element.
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
