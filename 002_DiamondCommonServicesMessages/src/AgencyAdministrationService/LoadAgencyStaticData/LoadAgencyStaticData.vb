' Loads an agency's static information by agency ID. The request carries the ID and the response
' carries one AgencyStaticInfo object. Payload fields are serialized directly under their
' DataMember names. The message classes give these payloads to RequestBase and ResponseBase under
' LoadAgencyStaticData wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.LoadAgencyStaticData
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Not written when 0, which the receiver reads back as 0.
        ''' </summary>
        <DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
        Private m_AgencyID As Integer

        Public Property AgencyID() As Integer
            Get
                Return m_AgencyID
            End Get
            Set(ByVal value As Integer)
                m_AgencyID = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' response data that will be placed the <see cref="Response.Payload"/>
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing value is omitted. No known type is declared here, so only the declared type is
        ''' expected.
        ''' </summary>
        <DataMember(Name:="AgencyStaticInfo", EmitDefaultValue:=False)>
        Private m_AgencyStaticInfo As AgencyStaticInfo

        Public Property AgencyStaticInfo() As AgencyStaticInfo
            Get
                Return m_AgencyStaticInfo
            End Get
            Set(ByVal value As AgencyStaticInfo)
                m_AgencyStaticInfo = value
            End Set
        End Property

    End Class

    ''' <summary>
    '''Message class
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadAgencyStaticData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The response wrapper name must stay in step with the request's.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAgencyStaticData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
