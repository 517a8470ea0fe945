' Carries company, state and lob ids to the service and a collection of AgencyCompanyStateLob
' back, as WCF data and message contracts. Request and Response wrap the two data classes in named
' messages through the generic base classes. Ids of 0 are not written, and the response collection
' exists only when it is set or received.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyCompanyStateLob
    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Data Members"
        ''' <summary>
        ''' 0 is the default Integer, so an unset id is not sent, and a receiver reads a missing
        ''' element as 0. StateId and LobId behave the same way.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer
#End Region

#Region "Constructors"

#End Region

#Region "Properties"
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' KnownType registers AgencyCompanyStateLob for the items in the response collection.
    ''' </summary>
    <DataContract(),
     KnownType(GetType(AgencyCompanyStateLob))>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Data Members"
        <DataMember(Name:="AgencyCompanyStateLobs", EmitDefaultValue:=False)>
        Private m_AgencyCompanyStateLobs As InsCollection(Of AgencyCompanyStateLob)
#End Region

#Region "Constructors"

#End Region

#Region "Properties"
        ''' <summary>
        ''' Returns Nothing until a collection is assigned or arrives on the wire, so callers must
        ''' test for Nothing first.
        ''' </summary>
        Public Property AgencyCompanyStateLobs() As InsCollection(Of AgencyCompanyStateLob)
            Get
                Return m_AgencyCompanyStateLobs
            End Get
            Set(ByVal value As InsCollection(Of AgencyCompanyStateLob))
                m_AgencyCompanyStateLobs = value
            End Set
        End Property
#End Region

#Region " Data contract serialization hooks for serialization compatibility "

        ''' <summary>
        ''' Run by the serializer just before writing; changes made here affect what is sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Both ends must agree on this wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAgencyCompanyStateLob.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyCompanyStateLob.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
