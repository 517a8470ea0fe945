Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt

Namespace AgencyAdministrationService.GetClaimsFromAgency

#Region " RequestData "

    ''' <summary>
    ''' Request data class defined for Parameter data required for processing the corresponding request.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An AgencyId of 0 is omitted and reads back as 0, so 0 and absent look the same to the
        ''' service.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        ''' <summary>
        ''' An unset FromDate is Date.MinValue, which is left out of the message and reads back as
        ''' MinValue.
        ''' </summary>
        <DataMember(Name:="FromDate", EmitDefaultValue:=False)>
        Private m_FromDate As Date

        ''' <summary>
        ''' As with FromDate, an unset ToDate is MinValue on both sides; this class does not check
        ''' the range order.
        ''' </summary>
        <DataMember(Name:="ToDate", EmitDefaultValue:=False)>
        Private m_ToDate As Date

        ''' <summary>
        ''' A DownloadStatusId of 0 is not sent and reads back as 0.
        ''' </summary>
        <DataMember(Name:="DownloadStatusId", EmitDefaultValue:=False)>
        Private m_DownloadStatusId As Integer

        ''' <summary>
        ''' False is omitted, so the receiver gets False both when the flag was cleared and when it
        ''' was never set.
        ''' </summary>
        <DataMember(Name:="OpenClaimsOnly", EmitDefaultValue:=False)>
        Private m_OpenClaimsOnly As Boolean

        ''' <summary>
        ''' Gets and sets  the agency Id
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets and sets  the from date
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FromDate As Date
            Get
                Return m_FromDate
            End Get
            Set(value As Date)
                m_FromDate = value
            End Set
        End Property

        ''' <summary>
        ''' Gets and sets  the to date
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ToDate As Date
            Get
                Return m_ToDate
            End Get
            Set(value As Date)
                m_ToDate = value
            End Set
        End Property

        ''' <summary>
        ''' Gets and sets  the Download status id
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DownloadStatusId As Integer
            Get
                Return m_DownloadStatusId
            End Get
            Set(value As Integer)
                m_DownloadStatusId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets and sets  the Open claims only flag
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property OpenClaimsOnly As Boolean
            Get
                Return m_OpenClaimsOnly
            End Get
            Set(value As Boolean)
                m_OpenClaimsOnly = value
            End Set
        End Property

    End Class

#End Region

#Region " ResponseData "

    ''' <summary>
    ''' Response  data class to return  requested object(s)  
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract(), KnownType(GetType(PolicySummary))>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region " Properties "

        ''' <summary>
        ''' No lazy creation here: a reply without records leaves this property Nothing, so callers
        ''' must check for Nothing before iterating.
        ''' </summary>
        <DataMember(Name:="LoadClaimsFromAgencyRecords", EmitDefaultValue:=False)>
        Private m_LoadClaimsFromAgencyRecords As InsCollection(Of ClaimControl)

        ''' <summary>
        ''' Claim control List
        ''' </summary>
        Public Property LoadClaimsFromAgencyRecords As InsCollection(Of ClaimControl)
            Get
                Return m_LoadClaimsFromAgencyRecords
            End Get
            Set(value As InsCollection(Of ClaimControl))
                m_LoadClaimsFromAgencyRecords = value
            End Set
        End Property

#End Region


        ''' <summary>
        ''' These callbacks must keep a single StreamingContext parameter for the attribute to bind.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class

#End Region


#Region " Request "

    ''' <summary>
    ''' Request message wrapper class for specific business object request.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetClaimsFromAgency.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    ''' <summary>
    ''' The wrapper name is part of the wire contract; clients depend on it as written.
    ''' </summary>
    <MessageContract(WrapperName:="GetClaimsFromAgency.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
