' Defines the save call for a Version object; the response returns a Boolean outcome and an
' integer company id. Wire names differ from property names: VersionRecord travels as version and
' CompanyId as CompanyID. XML names are case sensitive, so clients must use these exact spellings.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.SaveVersion

#Region " Request Data "

    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Administration.Version))>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase


        ''' <summary>
        ''' A Nothing version is omitted from the request rather than sent as an empty element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="version")> Private m_VersionRecord As Diamond.Common.Objects.Administration.Version

        Public Property VersionRecord() As Diamond.Common.Objects.Administration.Version
            Get
                Return Me.m_VersionRecord
            End Get
            Set(ByVal value As Diamond.Common.Objects.Administration.Version)
                Me.m_VersionRecord = value
            End Set
        End Property


    End Class
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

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

        ''' <summary>
        ''' A company id of 0 is not written, so a reader cannot tell 0 from an absent value;
        ''' nothing in this class ties CompanyID to Success.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyID")> Private m_CompanyId As Integer

        Public Property CompanyId() As Int32
            Get
                Return Me.m_CompanyId
            End Get
            Set(value As Int32)
                Me.m_CompanyId = value
            End Set
        End Property


    End Class
#End Region


#Region " Messages "

    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="SaveVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region

End Namespace
