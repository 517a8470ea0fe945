Option Strict On

Imports System.Runtime.InteropServices

Namespace SecurityService.CanAgencyUserViewPolicy

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.CanAgencyUserViewPolicy
    ''' Class:      Request
    ''' <summary>This class represents the request message for CanAgencyUserViewPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="CanAgencyUserViewPolicy.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.CanAgencyUserViewPolicy
    ''' Class:      RequestData
    ''' <summary>This class represents the request data for CanAgencyUserViewPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' All three ids are Integers with EmitDefaultValue off: any that is 0 is left out and read
        ''' back as 0. "UsersId" is case-sensitive on the wire and is a different element from
        ''' "UsersID" in UpdateUserIsLocked.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        ''' <summary>
        ''' PolicyId and PolicyImageNum are sent as separate members; the receiver gets both or, for
        ''' any left at 0, the default 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        ''' <summary>
        ''' A PolicyImageNum of 0 arrives as 0 and cannot be told apart from an omitted value.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' The id of logged in user.
        ''' </summary>
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                m_UsersId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the unique policy identifier.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the code of policy term image.
        ''' </summary>
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

#End Region

#Region "Response Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.CanAgencyUserViewPolicy
    ''' Class:      Response
    ''' <summary>This class represents the response message for CanAgencyUserViewPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="CanAgencyUserViewPolicy.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.CanAgencyUserViewPolicy
    ''' Class:      ResponseData
    ''' <summary>This class represents the response data for CanAgencyUserViewPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' Only True is written. A missing Success reads as False, the same as a denial.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        ''' <summary>
        ''' Gets or sets value indicating if the given user can access to given policy
        ''' having given license of broker.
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
