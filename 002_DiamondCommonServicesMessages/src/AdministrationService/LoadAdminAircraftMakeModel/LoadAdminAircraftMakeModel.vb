' Defines the messages for loading admin aircraft make and model records. RequestData sends make,
' model and code text, and ResponseData returns a collection of AircraftMakeModel items. Request
' and Response bind the payloads to the generic bases under the LoadAdminAircraftMakeModel wrapper
' names. Fields are serialized directly, so getters and constructors shape only what callers see
' locally.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadAdminAircraftMakeModel

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Starts the three filters as String.Empty rather than Nothing. An empty string is not the
        ''' String default, so EmitDefaultValue off still writes each one as an empty element. The
        ''' serializer does not run this constructor when deserializing, so a missing element
        ''' arrives as Nothing.
        ''' </summary>
        Public Sub New()
            Me.m_Make = String.Empty
            Me.m_Model = String.Empty
            Me.m_Code = String.Empty
        End Sub

        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Private m_Make As String
        Public Property Make As String
            Get
                Return Me.m_Make
            End Get
            Set(value As String)
                Me.m_Make = value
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
    <KnownType(GetType(Objects.Policy.AircraftMakeModel))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AircraftMakeModel", EmitDefaultValue:=False)>
        Private m_AircraftMakeModel As InsCollection(Of Objects.Policy.AircraftMakeModel)
        Public Property AircraftMakeModel As InsCollection(Of Objects.Policy.AircraftMakeModel)
            Get
                ' Creates an empty collection on first read, so callers can add to or loop over
                ' the result without a null check even when the response held no items.
                If Me.m_AircraftMakeModel Is Nothing Then
                    Me.m_AircraftMakeModel = New InsCollection(Of Objects.Policy.AircraftMakeModel)
                End If
                Return Me.m_AircraftMakeModel
            End Get
            Set(value As InsCollection(Of Objects.Policy.AircraftMakeModel))
                Me.m_AircraftMakeModel = value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks run during each serialize and deserialize pass but leave the fields as
        ''' they are.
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

    <MessageContract(WrapperName:="LoadAdminAircraftMakeModel.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAdminAircraftMakeModel.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
