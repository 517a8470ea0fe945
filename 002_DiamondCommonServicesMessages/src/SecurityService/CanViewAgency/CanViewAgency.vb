Option Strict On

Imports System.Runtime.InteropServices

Namespace SecurityService.CanViewAgency

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.CanViewAgency
    ''' Class:      Request
    ''' <summary>This class represents the request message for CanViewAgency.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="CanViewAgency.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.CanViewAgency
    ''' Class:      RequestData
    ''' <summary>This class represents the request data for CanViewAgency.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' "UsersId" is case-sensitive on the wire; it is a different name from "UsersID" in
        ''' UpdateUserIsLocked. A value of 0 is omitted and read back as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        ''' <summary>
        ''' An AgencyId of 0 is likewise omitted; the receiver cannot tell 0 from an unset id.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer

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
        ''' The id of agency
        ''' </summary>
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property
    End Class

#End Region

#Region "Response Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.CanViewAgency
    ''' Class:      Response
    ''' <summary>This class represents the response message for CanViewAgency.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="CanViewAgency.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.CanViewAgency
    ''' Class:      ResponseData
    ''' <summary>This class represents the response data for CanViewAgency.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' A False answer is never written; the receiver reads False when the element is missing,
        ''' the same as when access was denied.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        ''' <summary>
        ''' Gets or sets value indicating if user can view.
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
