' Declares the ClaimsLookupByAgency messages. RequestData names a list of agency ids, a claim
' control status id and a flag for related claims, and ResponseData returns a list of
' ClaimLookupByAgency rows. Request and Response wrap each side under its fixed wrapper name.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Namespace ClaimsService.ClaimsLookupByAgency
    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region "Member Declarations"

        ''' <summary>
        ''' A Nothing list is omitted and arrives as Nothing. An empty list is not a default value,
        ''' so it is still sent.
        ''' </summary>
        <DataMember(Name:="AgencyIds", EmitDefaultValue:=False)> _
        Private m_AgencyIds As List(Of Integer)
        ''' <summary>
        ''' A status id of 0 is omitted and reads back as 0 on the receiving side.
        ''' </summary>
        <DataMember(Name:="ClaimControlStatusId", EmitDefaultValue:=False)> _
        Private m_ClaimControlStatusId As Integer
        ''' <summary>
        ''' False is omitted, and a receiver treats the missing member as False.
        ''' </summary>
        <DataMember(Name:="IncludeRelatedClaims", EmitDefaultValue:=False)> _
        Private m_IncludeRelatedClaims As Boolean

#End Region

#Region "Properties"

        Public Property AgencyIds As List(Of Integer)
            Get
                Return m_AgencyIds
            End Get
            Set(value As List(Of Integer))
                m_AgencyIds = value
            End Set
        End Property

        Public Property ClaimControlStatusId As Integer
            Get
                Return m_ClaimControlStatusId
            End Get
            Set(value As Integer)
                m_ClaimControlStatusId = value
            End Set
        End Property

        Public Property IncludeRelatedClaims As Boolean
            Get
                Return m_IncludeRelatedClaims
            End Get
            Set(value As Boolean)
                m_IncludeRelatedClaims = value
            End Set
        End Property


#End Region

    End Class
    Public Class ResponseData

        Inherits Services.Messages.ResponseDataBase

#Region "Member Declarations"

        ''' <summary>
        ''' Nothing is omitted, so a receiver sees Nothing rather than an empty list when no list
        ''' was set.
        ''' </summary>
        <DataMember(Name:="Claims", EmitDefaultValue:=False)> _
        Private m_Claims As List(Of Objects.Claims.ClaimLookupByAgency)

#End Region

#Region "Properties"
        Public Property Claims As List(Of Objects.Claims.ClaimLookupByAgency)
            Get
                Return m_Claims
            End Get
            Set(value As List(Of Objects.Claims.ClaimLookupByAgency))
                m_Claims = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="ClaimsLookupByAgency.Request")> _
Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="ClaimsLookupByAgency.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
