' Defines the data contracts for getting the eDoc policy records of one agency: the request sends
' an agency id and a process date, and the response returns a collection of PolicySummary records.
' Default values are left out of the message in both directions.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt

Namespace AgencyAdministrationService.eDocGetPolicyFromAgency

#Region " RequestData "

    ''' <summary>
    ''' Request data class defined for Parameter data required for processing the corresponding request.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An AgencyId of 0 and a ProcessDate of DateTime.MinValue are omitted and read back as
        ''' those same defaults.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        <DataMember(Name:="ProcessDate", EmitDefaultValue:=False)>
        Private m_ProcessDate As DateTime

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
        ''' Process date
        ''' </summary>
        Public Property ProcessDate As DateTime
            Get
                Return m_ProcessDate
            End Get
            Set(value As DateTime)
                m_ProcessDate = value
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
        ''' Unlike the read-only collections of the other download requests, this one is settable
        ''' and is not created on demand, so it stays Nothing until assigned. A Nothing value is
        ''' omitted and deserializes as Nothing, while an empty collection is sent and arrives
        ''' empty.
        ''' </summary>
        <DataMember(Name:="LoadPolicyFromAgencyRecords", EmitDefaultValue:=False)>
        Private m_LoadPolicyFromAgencyRecords As InsCollection(Of PolicySummary)

        ''' <summary>
        ''' Policy Summary  List
        ''' </summary>
        Public Property LoadPolicyFromAgencyRecords As InsCollection(Of PolicySummary)
            Get
                ' Callers must check for Nothing before iterating, because the getter returns the
                ' field as is.
                Return m_LoadPolicyFromAgencyRecords
            End Get
            Set(value As InsCollection(Of PolicySummary))
                m_LoadPolicyFromAgencyRecords = value
            End Set
        End Property

#End Region


        ''' <summary>
        ''' Serializer callbacks with empty bodies, so no normalising of the collection happens
        ''' around reads or writes.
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
    <MessageContract(WrapperName:="eDocGetPolicyFromAgency.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    <MessageContract(WrapperName:="eDocGetPolicyFromAgency.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
