' Defines the save call for a RatingVersion object and its Boolean result, with RatingVersion
' declared as a known type on both data classes. The request carries the whole object, and its
' getter creates nothing, so a request sent with no object assigned has the element left out.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.SaveRatingVersion


#Region " Request Data "
    ''' <summary>
    ''' Defines the data required for a SaveRatingVersion object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.RatingVersion))>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase


        ''' <summary>
        ''' A Nothing value is skipped during serialization because EmitDefaultValue is off, so the
        ''' server then receives a request whose RatingVersion is Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RatingVersion")> Private m_RatingVersion As Diamond.Common.Objects.Policy.RatingVersion

        Public Property RatingVersion() As Diamond.Common.Objects.Policy.RatingVersion
            Get
                Return Me.m_RatingVersion
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.RatingVersion)
                Me.m_RatingVersion = value
            End Set
        End Property


    End Class

#End Region


#Region " Response Data "
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.RatingVersion))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
        ''' <summary>
        ''' False is not written; a client reading a response without this element also gets False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property


    End Class


#End Region


#Region " Messages "


    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="SaveRatingVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveRatingVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region


End Namespace
