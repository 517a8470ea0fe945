Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadMobileHomeParkFor
    ''' <remarks/>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="Field")>
        Private m_Field As String

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="FieldValue")>
        Private m_FieldValue As String

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="policy_id")>
        Private m_policy_id As Long

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="policyimage_num")>
        Private m_policyimage_num As Long

        ''' <summary>
        ''' The serialization hooks below work on the backing fields of Field and FieldValue, not on
        ''' these properties.
        ''' </summary>
        Public Property Field As String
            Get
                Return m_Field
            End Get
            Set(ByVal value As String)
                m_Field = value
            End Set
        End Property

        Public Property FieldValue As String
            Get
                Return m_FieldValue
            End Get
            Set(ByVal value As String)
                m_FieldValue = value
            End Set
        End Property

        ''' <summary>
        ''' A policy_id or policyimage_num of 0 is not emitted, and the receiver reads 0 either way.
        ''' </summary>
        Public Property policy_id As Long
            Get
                Return m_policy_id
            End Get
            Set(ByVal value As Long)
                m_policy_id = value
            End Set
        End Property

        Public Property policyimage_num As Long
            Get
                Return m_policyimage_num
            End Get
            Set(ByVal value As Long)
                m_policyimage_num = value
            End Set
        End Property

#End Region

#Region "Serialization Notification"

        ''' <summary>
        '''
        ''' [DataContractSerializer][Serialization Notifications]Executes before serializing a Request Data message to a client, service, or database.
        ''' Initializes property
        ''' </summary>
        ''' <param name="context" />
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Empty or whitespace-only text is cleared to Nothing so EmitDefaultValue False drops
            ' the member. For example, Field = "   " sends no Field element at all.
            If String.IsNullOrWhiteSpace(m_Field) Then
                m_Field = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FieldValue) Then
                m_FieldValue = Nothing
            End If
        End Sub

        ''' <summary>
        ''' [DataContractSerializer][Serialization Notifications]Executes after serializing a Request Data message to a client, service, or database.
        ''' </summary>
        ''' <param name="context" />
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after sending, so the local instance never keeps Nothing. It restores
            ' String.Empty, not the original text, so a Field of "   " reads "" once the request
            ' has been serialized. This step must stay paired with the clearing in
            ' OnSerializingMethod.
            If m_Field Is Nothing Then
                m_Field = String.Empty
            End If
            If m_FieldValue Is Nothing Then
                m_FieldValue = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' [DataContractSerializer][Serialization Notifications]Executes after deserializing a Request Data message from a client, service, or database.
        ''' - Performs conversions on Properties
        ''' - Implements Property defaults for empty properties
        ''' - Converts null to empty object if required
        ''' </summary>
        ''' <param name="context" />
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A request sent without these members arrives with Nothing in the fields. This turns
            ' them into String.Empty, so service code gets "" for a sender's "   " and can use
            ' string members without a null check.
            If m_Field Is Nothing Then
                m_Field = String.Empty
            End If
            If m_FieldValue Is Nothing Then
                m_FieldValue = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <remarks/>
    <DataContract()>
    <KnownType(GetType(MobileHomePark))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="HomeParkFor")>
        Private m_HomeParkFor As InsCollection(Of MobileHomePark)
        ''' <summary>
        ''' The field has no initializer or lazy getter, so a response without the member leaves
        ''' HomeParkFor Nothing.
        ''' </summary>
        Public Property HomeParkFor As InsCollection(Of MobileHomePark)
            Get
                Return m_HomeParkFor
            End Get
            Set(ByVal value As InsCollection(Of MobileHomePark))
                m_HomeParkFor = value
            End Set
        End Property

#End Region

#Region "Serialization Notification"

        ''' <summary>
        ''' [DataContractSerializer][Serialization Notifications]Executes before serializing a Request Data message to a client, service, or database.
        ''' Initializes property
        ''' </summary>
        ''' <param name="context" />
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' [DataContractSerializer][Serialization Notifications]Executes after serializing a Request Data message to a client, service, or database.
        ''' </summary>
        ''' <param name="context" />
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' [DataContractSerializer][Serialization Notifications]Executes after deserializing a Request Data message from a client, service, or database.
        ''' - Performs conversions on Properties
        ''' - Implements Property defaults for empty properties
        ''' - Converts null to empty object if required
        ''' </summary>
        ''' <param name="context" />
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadMobileHomeParkFor.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadMobileHomeParkFor.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
