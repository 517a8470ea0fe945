' Defines the messages for loading admin airport lookup records. RequestData sends name, model and
' code text, and ResponseData returns a collection of AirportLookup items. Request and Response
' bind the payloads to the generic bases under the LoadAdminAirportLookup wrapper names. Members
' are serialized from their private fields with EmitDefaultValue off.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadAdminAirportLookup

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Initializes each filter to String.Empty. That value is not the String default, so it is
        ''' still written as an empty element. Deserialization bypasses this constructor, so an
        ''' omitted element leaves the field Nothing on the receiving side.
        ''' </summary>
        Public Sub New()
            Me.m_Name = String.Empty
            Me.m_Model = String.Empty
            Me.m_Code = String.Empty
        End Sub

        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_Name As String
        Public Property Name As String
            Get
                Return Me.m_Name
            End Get
            Set(value As String)
                Me.m_Name = value
            End Set
        End Property

        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Private m_Model As String
        Public Property Model As String
            Get
                Return Me.m_Model
            End Get
            Set(value As String)
                Me.m_Model = value
            End Set
        End Property

        <DataMember(Name:="Code", EmitDefaultValue:=False)>
        Private m_Code As String
        Public Property Code As String
            Get
                Return Me.m_Code
            End Get
            Set(value As String)
                Me.m_Code = value
            End Set
        End Property

    End Class

    <DataContract()> _
    <KnownType(GetType(Objects.Policy.AirportLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AirportLookup", EmitDefaultValue:=False)>
        Private m_AirportLookup As InsCollection(Of Objects.Policy.AirportLookup)
        Public Property AirportLookup As InsCollection(Of Objects.Policy.AirportLookup)
            Get
                ' Creates an empty collection on first read, so a response with no airports still
                ' yields a usable collection rather than Nothing.
                If Me.m_AirportLookup Is Nothing Then
                    Me.m_AirportLookup = New InsCollection(Of Objects.Policy.AirportLookup)
                End If
                Return Me.m_AirportLookup
            End Get
            Set(value As InsCollection(Of Objects.Policy.AirportLookup))
                Me.m_AirportLookup = value
            End Set
        End Property

        ''' <summary>
        ''' The callbacks fire around serialization and deserialization but modify no fields.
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

    <MessageContract(WrapperName:="LoadAdminAirportLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAdminAirportLookup.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
