Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace AdministrationService.DeleteAgencyCustomData

    ''' <summary>
    ''' This class inherits from the RequestDataBase and represents the data
    ''' to be processed during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Protected and Private fields are both serialized, because the DataMember attribute
        ''' decides what is written, not the access level.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

        ''' <summary>
        ''' A value of 0 is omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="AgencyCustomDataNum", EmitDefaultValue:=False)>
        Protected m_AgencyCustomDataNum As Integer

        ''' <summary>
        ''' IsValid travels with the request. False is never written and arrives as False, the field
        ''' default.
        ''' </summary>
        <DataMember(Name:="IsValid", EmitDefaultValue:=False)>
        Private m_IsValid As Boolean

#Region "Properties"
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property AgencyCustomDataNum() As Integer
            Get
                Return m_AgencyCustomDataNum
            End Get
            Set(ByVal value As Integer)
                m_AgencyCustomDataNum = value
            End Set
        End Property

        Public Property IsValid() As Boolean
            Get
                Return m_IsValid
            End Get
            Set(ByVal value As Boolean)
                m_IsValid = value
            End Set
        End Property

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' This class inherits from the ResponseDataBase and represents the data
    ''' to be returned during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region "Properties"

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' Represents the request message and its data to be processed
    ''' for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="DeleteAgencyCustomData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Properties"

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' Represents the response message and its data
    ''' that was processed from the given request message
    ''' for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="DeleteAgencyCustomData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Properties"

#End Region

#Region "Methods"

#End Region

#Region "Constructor"
#End Region

    End Class

End Namespace
