' Defines the messages for looking up admin aircraft make and model records. RequestData adds a
' SearchDate to the field-and-value filter and the policy id and image number. Its callbacks drop
' blank text filters from the message and turn any Nothing filter into String.Empty after
' serialization and after deserialization. ResponseData returns an AircraftMakeModel collection
' that is created on first read when absent. Request and Response bind both payloads to the
' generic bases under the LookupAdminAircraftMakeModel wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AdministrationService.LookupAdminAircraftMakeModel

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' SearchDate is serialized from this field with EmitDefaultValue off and is returned
        ''' exactly as stored.
        ''' </summary>
        <DataMember(Name:="SearchDate", EmitDefaultValue:=False)>
        Private m_SearchDate As InsDateTime
        Public Property SearchDate As InsDateTime
            Get
                Return Me.m_SearchDate
            End Get
            Set(value As InsDateTime)
                Me.m_SearchDate = value
            End Set
        End Property

        <DataMember(Name:="Field", EmitDefaultValue:=False)>
        Private m_Field As String
        Public Property Field As String
            Get
                Return Me.m_Field
            End Get
            Set(value As String)
                Me.m_Field = value
            End Set
        End Property

        <DataMember(Name:="FieldValue", EmitDefaultValue:=False)>
        Private m_FieldValue As String
        Public Property FieldValue As String
            Get
                Return Me.m_FieldValue
            End Get
            Set(value As String)
                Me.m_FieldValue = value
            End Set
        End Property

        ''' <summary>
        ''' A zero policy_id or policyimage_num is the Int64 default, so it is not written and
        ''' arrives as 0.
        ''' </summary>
        <DataMember(Name:="policy_id", EmitDefaultValue:=False)>
        Private m_policy_id As Int64
        Public Property policy_id As Int64
            Get
                Return Me.m_policy_id
            End Get
            Set(value As Int64)
                Me.m_policy_id = value
            End Set
        End Property

        <DataMember(Name:="policyimage_num", EmitDefaultValue:=False)>
        Private m_policyimage_num As Int64
        Public Property policyimage_num As Int64
            Get
                Return Me.m_policyimage_num
            End Get
            Set(value As Int64)
                Me.m_policyimage_num = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing. Nulling a blank or whitespace-only Field or FieldValue lets
        ''' EmitDefaultValue omit it, so the receiver never gets an empty or whitespace filter
        ''' element.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Field) Then Me.m_Field = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FieldValue) Then Me.m_FieldValue = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns Nothing back into String.Empty. A filter of "   " therefore
        ''' leaves the sender as "", not as its original whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_Field Is Nothing Then Me.m_Field = String.Empty
            If Me.m_FieldValue Is Nothing Then Me.m_FieldValue = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading. Omitted filters come in as Nothing and are set to String.Empty here,
        ''' so code on the receiving side can test them as strings.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_Field Is Nothing Then Me.m_Field = String.Empty
            If Me.m_FieldValue Is Nothing Then Me.m_FieldValue = String.Empty
        End Sub

    End Class

    <DataContract()> _
    <KnownType(GetType(Objects.Policy.AircraftMakeModel))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AdminAircraftMakeModel", EmitDefaultValue:=False)>
        Private m_AdminAircraftMakeModel As InsCollection(Of Objects.Policy.AircraftMakeModel)
        Public Property AdminAircraftMakeModel As InsCollection(Of Objects.Policy.AircraftMakeModel)
            Get
                ' Creates an empty collection on first read when none was set or received, so
                ' callers get an empty list instead of Nothing.
                If Me.m_AdminAircraftMakeModel Is Nothing Then
                    If Me.m_AdminAircraftMakeModel Is Nothing Then
                        Me.m_AdminAircraftMakeModel = New InsCollection(Of Objects.Policy.AircraftMakeModel)
                    End If
                End If
                Return Me.m_AdminAircraftMakeModel
            End Get
            Set(value As InsCollection(Of Objects.Policy.AircraftMakeModel))
                Me.m_AdminAircraftMakeModel = value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks run at each serialization stage but change no fields.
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

    <MessageContract(WrapperName:="LookupAdminAircraftMakeModel.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LookupAdminAircraftMakeModel.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
