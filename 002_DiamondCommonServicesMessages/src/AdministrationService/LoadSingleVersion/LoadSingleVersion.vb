' Defines the call that loads one Version object by integer id. Unlike the collection-based loads
' in this service, the response holds the object directly, and its getter creates nothing, so
' callers receive Nothing when no version is sent back.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.LoadSingleVersion

#Region " Request Data "


    ''' <summary>
    ''' Defines the data required for a LoadSingleVersion object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase
        ''' <summary>
        ''' An id of 0 is omitted from the message and read as 0 on the other side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="VersionId")> Private m_VersionId As Int32

        Public Property VersionId() As Int32
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal value As Int32)
                Me.m_VersionId = value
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
    <KnownType(GetType(Diamond.Common.Objects.Administration.Version))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' The Version type is declared as a known type on this response; a Nothing value here is
        ''' left out of the message entirely.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Version")> Private m_Version As Diamond.Common.Objects.Administration.Version

        Public Property Version() As Diamond.Common.Objects.Administration.Version
            Get
                Return Me.m_Version
            End Get
            Set(ByVal value As Diamond.Common.Objects.Administration.Version)
                Me.m_Version = value
            End Set
        End Property


    End Class

#End Region


#Region " Messages "

    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="LoadSingleVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="LoadSingleVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region


End Namespace
