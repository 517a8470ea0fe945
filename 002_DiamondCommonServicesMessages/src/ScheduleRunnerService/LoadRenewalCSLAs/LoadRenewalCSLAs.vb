' Message types for LoadRenewalCSLAs: the request carries four integer ids (company, state, LOB,
' agency), and the reply returns a collection of GetCSLA lookup items. Unlike the lazily created
' lists in the sibling messages, the reply's collection is a plain get/set property and can be
' Nothing.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Lookup

Namespace ScheduleRunnerService.LoadRenewalCSLAs

    ''' <summary>
    ''' Every id uses EmitDefaultValue False, so any id left at 0 is not sent and reads as 0 on the
    ''' service side. A request with no ids set carries only the base class members.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Private m_LobId As Integer
        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                m_LobId = value
            End Set
        End Property

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType registers GetCSLA with the serializer so items of that type inside the collection
    ''' can be written and read back.
    ''' </summary>
    <DataContract(), KnownType(GetType(GetCSLA))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Not created on demand: if the service never assigns it, the field stays Nothing, is
        ''' omitted on the wire, and CompanyStateLobAgencies returns Nothing to the caller.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobAgencies", EmitDefaultValue:=False)> Private m_CompanyStateLobAgencies As Objects.InsCollection(Of GetCSLA)
        Public Property CompanyStateLobAgencies As Objects.InsCollection(Of Objects.Lookup.GetCSLA)
            Get
                Return m_CompanyStateLobAgencies
            End Get
            Set(ByVal value As Objects.InsCollection(Of GetCSLA))
                m_CompanyStateLobAgencies = value
            End Set
        End Property

        ''' <summary>
        ''' Empty callbacks; nothing in this reply is normalized before or after serialization.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadRenewalCSLAs.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadRenewalCSLAs.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
