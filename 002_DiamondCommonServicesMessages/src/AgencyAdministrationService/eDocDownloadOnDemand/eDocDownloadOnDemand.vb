' Defines the response and message wrappers for an on-demand eDoc download, where the response
' reports only whether the operation succeeded.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt

Namespace AgencyAdministrationService.eDocDownloadOnDemand

#Region " ResponseData "

    ''' <summary>
    ''' The ResponseData object used to return specific object request results. 
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Properties "

        ''' <summary>
        ''' False is omitted under EmitDefaultValue, so a missing member reads back as False and a
        ''' reported failure looks the same as an absent flag.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

#End Region


    End Class

#End Region

#Region " Request "

    ''' <summary>
    ''' Binds the RequestData type resolved in this namespace as the request body, under the wrapper
    ''' name eDocDownloadOnDemand.Request.
    ''' </summary>
    <MessageContract(WrapperName:="eDocDownloadOnDemand.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


#End Region

#Region " Response "

    ''' <summary>
    ''' Response class defined to request specific data object(s)
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="eDocDownloadOnDemand.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region


End Namespace
