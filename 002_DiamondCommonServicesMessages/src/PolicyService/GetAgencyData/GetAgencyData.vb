' Carries an agency lookup: the request holds agency, company, state and line-of-business ids, a
' code, a filter flag and an effective date, and the response returns two optional agency
' collections. Request and Response wrap the two data classes in message contracts through the
' generic RequestBase and ResponseBase. The request's serialization callbacks run in the order
' writing, written, read, and together they keep blank codes off the wire while never leaving Code
' as Nothing in memory.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.GetAgencyData

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


#Region "Constructors"

#End Region

#Region "Properties"

        ''' <summary>
        ''' Each integer id uses EmitDefaultValue False, so a value of 0 is omitted and the receiver
        ''' reads 0 again; 0 and an unset id look the same on the wire.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                m_CompanyId = value
            End Set
        End Property

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                m_StateId = value
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                m_LobId = value
            End Set
        End Property


        ''' <summary>
        ''' Blank codes never travel: the callbacks below swap whitespace for Nothing before writing
        ''' and put back an empty string afterwards.
        ''' </summary>
        <DataMember(Name:="Code", EmitDefaultValue:=False)>
        Private m_Code As String
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(value As String)
                m_Code = value
            End Set
        End Property

        <DataMember(Name:="Filtered", EmitDefaultValue:=False)>
        Private m_Filtered As Boolean
        Public Property Filtered() As Boolean
            Get
                Return m_Filtered
            End Get
            Set(value As Boolean)
                m_Filtered = value
            End Set
        End Property

        ''' <summary>
        ''' A default DateTime (DateTime.MinValue) is omitted from the message and comes back as the
        ''' same default on the receiving side.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As System.DateTime
        Public Property EffectiveDate() As System.DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As System.DateTime)
                m_EffectiveDate = value
            End Set
        End Property

#End Region

#Region "Event Handlers"


#End Region

#Region "Methods"

#End Region

        ''' <summary>
        ''' Runs just before this object is written. Turning an empty or whitespace-only code into
        ''' Nothing lets EmitDefaultValue drop it; for example a code of three spaces is sent as no
        ''' Code element at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns Nothing back into an empty string, so the sender's object
        ''' never keeps Nothing; a whitespace-only code comes back as an empty string, not its
        ''' original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub

        ''' <summary>
        ''' A message without a Code element leaves the field Nothing after reading; this makes it
        ''' an empty string so callers can use Code without a null check.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
    End Class

    ''' <summary>
    ''' The KnownType entries let the serializer read AgencyData and AgencyInfo instances inside the
    ''' collections below.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.AgencyData)), KnownType(GetType(Diamond.Common.Objects.AgencyInfo))>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region "Constructors"

#End Region

#Region "Properties"

        ''' <summary>
        ''' Both collections can be Nothing: the getters do not create them, and an absent element
        ''' is read back as Nothing.
        ''' </summary>
        <DataMember(Name:="Agencies", EmitDefaultValue:=False)>
        Private m_Agencies As Objects.InsCollection(Of Diamond.Common.Objects.AgencyData)
        Public Property Agencies() As Objects.InsCollection(Of Diamond.Common.Objects.AgencyData)
            Get
                Return m_Agencies
            End Get
            Set(value As Objects.InsCollection(Of Diamond.Common.Objects.AgencyData))
                m_Agencies = value
            End Set
        End Property

        <DataMember(Name:="FilteredAgencies", EmitDefaultValue:=False)>
        Private m_FilteredAgencies As Objects.InsCollection(Of Diamond.Common.Objects.AgencyInfo)
        Public Property FilteredAgencies() As Objects.InsCollection(Of Diamond.Common.Objects.AgencyInfo)
            Get
                Return m_FilteredAgencies
            End Get
            Set(value As Objects.InsCollection(Of Diamond.Common.Objects.AgencyInfo))
                m_FilteredAgencies = value
            End Set
        End Property

#End Region

#Region "Event Handlers"


#End Region

#Region "Methods"

#End Region

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' The wrapper name is the element enclosing the request body, so renaming it changes the wire
    ''' format for both client and service.
    ''' </summary>
    <MessageContract(WrapperName:="GetAgencyData.Request")>
    Public Class Request
        Inherits Common.Services.Messages.RequestBase(Of RequestData)


#Region "Constructors"
        Public Sub New()
        End Sub
#End Region
    End Class

    <MessageContract(WrapperName:="GetAgencyData.Response")>
    Public Class Response
        Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region
    End Class

End Namespace
