Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.LookupAdminMHPark

    ''' <summary>
    ''' Request payload for a park lookup by search date, field name and value, and policy id and
    ''' image number.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

        ''' <summary>
        ''' Omitted from the wire while the field holds its type's default, and read back as that
        ''' default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SearchDate")>
        Private m_SearchDate As InsDateTime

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

        Public Property SearchDate As InsDateTime
            Get
                Return m_SearchDate
            End Get
            Set(ByVal value As InsDateTime)
                m_SearchDate = value
            End Set
        End Property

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
        ''' A policy_id or policyimage_num of 0 is not emitted. The receiver cannot tell 0 from an
        ''' id that was never set.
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

            ' Empty or whitespace-only Field and FieldValue are cleared to Nothing just before
            ' serialization, so EmitDefaultValue False leaves them out of the message.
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
            ' After serialization the local instance gets String.Empty back, not its original
            ' text. A FieldValue of "  " therefore reads "" after the request has been sent. This
            ' must stay paired with the clearing in OnSerializingMethod.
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
            ' Members omitted by the sender arrive as Nothing. This maps them to String.Empty, so
            ' "", "  " and an absent value all reach the service as "".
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
        ''' <summary>
        ''' The wire name "AdminMHPark" is fixed. The serializer writes and reads this field
        ''' directly, bypassing the getter.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AdminMHPark")>
        Private m_AdminMHPark As InsCollection(Of MobileHomePark)
        Public Property AdminMHPark() As InsCollection(Of MobileHomePark)
            Get
                ' The getter never returns Nothing. The first read stores an empty collection in
                ' the field, so a response read before it is sent carries an empty AdminMHPark
                ' element rather than none.
                If m_AdminMHPark Is Nothing Then
                    If m_AdminMHPark Is Nothing Then
                        m_AdminMHPark = New InsCollection(Of MobileHomePark)
                    End If
                End If
                Return m_AdminMHPark
            End Get
            Set(ByVal value As InsCollection(Of MobileHomePark))
                ' Nothing may be assigned, and the next read replaces it with an empty collection.
                m_AdminMHPark = value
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
    <MessageContract(WrapperName:="LookupAdminMHPark.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LookupAdminMHPark.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
