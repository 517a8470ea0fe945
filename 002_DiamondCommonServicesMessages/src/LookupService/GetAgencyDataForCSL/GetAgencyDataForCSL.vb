' Defines the WCF message contracts to fetch agencies for a company, state and line of business.
' RequestData carries the three ids, and ResponseData returns Agencies as a collection of
' AgencyData. Each id is an Integer DataMember with EmitDefaultValue False, so any id left at 0 is
' dropped from the message and the service reads it back as 0. An id sent as 0 therefore cannot be
' told apart from one that was never set.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace LookupService.GetAgencyDataForCSL
#Region " RequestData "
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ' The company Id
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Dim m_CompanyId As Integer
        ''' <summary>
        ''' For example, with CompanyId 5, StateId 0 and LobId 0, only CompanyId is written, and the
        ''' other two arrive as 0.
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        ' The state Id
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Dim m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        ' The lob Id
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Dim m_LobId As Integer
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

    End Class
#End Region

#Region " ResponseData "
    <DataContract(), KnownType(GetType(AgencyData))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Agencies "
        <DataMember(Name:="Agencies", EmitDefaultValue:=False)> Dim m_Agencies As InsCollection(Of AgencyData)
        ''' <summary>
        ''' This collection stays Nothing until assigned, since there is no lazy creation, so
        ''' readers must check for Nothing. A Nothing value is omitted from the message.
        ''' </summary>
        Public Property Agencies() As InsCollection(Of AgencyData)
            Get
                Return m_Agencies
            End Get
            Set(ByVal value As InsCollection(Of AgencyData))
                m_Agencies = value
            End Set
        End Property
#End Region

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Nothing to do for now on base object.
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Nothing to do for now on base object.
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Nothing to do for now on base object.
        End Sub
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="GetAgencyDataForCSL.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class
#End Region

#Region " Response "
    <MessageContract(WrapperName:="GetAgencyDataForCSL.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class
#End Region

End Namespace
