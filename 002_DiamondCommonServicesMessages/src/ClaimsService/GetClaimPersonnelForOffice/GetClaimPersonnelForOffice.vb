' Defines the request and response contracts for fetching the personnel of one claim office. The
' request carries an office identifier and a PersonnelData object that selects which personnel to
' return. The response sorts the results into separate ClaimPersonnel lists by role. Each list
' property creates an empty collection when first read, so service code can add to any list
' without a null check. The Request and Response classes wrap these data classes under fixed
' wrapper names.
Imports Diamond.Common.Services.Messages.MessageBases
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Services.Messages.DataContracts
Imports Diamond.Common.Objects.Claims.Personnel
Imports Diamond.Common.Objects


Namespace ClaimsService.GetClaimPersonnelForOffice
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Public Properties "

#Region " Data Members "

    ''' <summary>
    ''' EmitDefaultValue False leaves an office id of 0 out of the message, so the service reads 0
    ''' whether or not it was set.
    ''' </summary>
    <DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)>
    Private m_ClaimOfficeId As Integer

    ''' <summary>
    ''' When left Nothing, PersonnelData is omitted entirely and the service receives Nothing.
    ''' </summary>
    <DataMember(Name:="PersonnelData", EmitDefaultValue:=False)>
    Private m_PersonnelData As Common.Objects.Claims.PersonnelData

#End Region

    Public Property ClaimOfficeId As Integer
        Get
            Return m_ClaimOfficeId
        End Get
        Set(value As Integer)
            m_ClaimOfficeId = value
        End Set
    End Property
    ''' <summary>
    ''' The object used to pass in what personnel to get
    ''' </summary>
    Public Property PersonnelData As Common.Objects.Claims.PersonnelData
        Get
            Return m_PersonnelData
        End Get
        Set(value As Common.Objects.Claims.PersonnelData)
            m_PersonnelData = value
        End Set
    End Property
#End Region

End Class

''' <summary>
''' KnownType registers ClaimPersonnel with the serializer so the items in every list can be read
''' back.
''' </summary>
<DataContract()>
<KnownType(GetType(ClaimPersonnel))>
Public Class ResponseData
    Inherits ResponseDataBase


#Region " Public Properties "

#Region " Data Members "

    ''' <summary>
    ''' The serializer reads these fields directly and never goes through the properties. A list
    ''' that no code has read or assigned therefore stays Nothing and is left out of the message.
    ''' The receiver's field is then Nothing too, until its first property read creates an empty
    ''' list.
    ''' </summary>
    <DataMember(Name:="AdministratorPersonnelList", EmitDefaultValue:=False)>
    Private m_AdministratorPersonnelList As InsCollection(Of ClaimPersonnel)

    <DataMember(Name:="AssistantPersonnelList", EmitDefaultValue:=False)>
    Private m_AssistantPersonnelList As InsCollection(Of ClaimPersonnel)

    <DataMember(Name:="LegalStaffPersonnelList", EmitDefaultValue:=False)>
    Private m_LegalStaffPersonnelList As InsCollection(Of ClaimPersonnel)

    <DataMember(Name:="InsideAdjusterPersonnelList", EmitDefaultValue:=False)>
    Private m_InsideAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)

    <DataMember(Name:="OutsideAdjusterPersonnelList", EmitDefaultValue:=False)>
    Private m_OutsideAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)

    <DataMember(Name:="SIUAdjusterPersonnelList", EmitDefaultValue:=False)>
    Private m_SIUAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)

    <DataMember(Name:="SUBROAdjusterPersonnelList", EmitDefaultValue:=False)>
    Private m_SUBROAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)

    <DataMember(Name:="SalvageAdjusterPersonnelList", EmitDefaultValue:=False)>
    Private m_SalvageAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)

#End Region

    ''' <summary>
    ''' All eight lists use the same getter. When the field is Nothing, it is replaced with a new
    ''' empty InsCollection and kept, so repeated reads return the same instance. Example: a message
    ''' arrives without this element, the first read creates an empty list, and items added to it
    ''' stay in the field.
    ''' </summary>
    Public Property AdministratorPersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            If m_AdministratorPersonnelList Is Nothing Then
                m_AdministratorPersonnelList = New InsCollection(Of ClaimPersonnel)()
            End If

            Return m_AdministratorPersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_AdministratorPersonnelList = value
        End Set
    End Property
    Public Property AssistantPersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            ' Once read, a list is no longer Nothing. Even an empty one is then written as an
            ' element, because EmitDefaultValue only drops a Nothing reference, not an empty
            ' collection.
            If m_AssistantPersonnelList Is Nothing Then
                m_AssistantPersonnelList = New InsCollection(Of ClaimPersonnel)()
            End If

            Return m_AssistantPersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_AssistantPersonnelList = value
        End Set
    End Property
    Public Property LegalStaffPersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            If m_LegalStaffPersonnelList Is Nothing Then
                m_LegalStaffPersonnelList = New InsCollection(Of ClaimPersonnel)()
            End If

            Return m_LegalStaffPersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_LegalStaffPersonnelList = value
        End Set
    End Property
    Public Property InsideAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            If m_InsideAdjusterPersonnelList Is Nothing Then
                m_InsideAdjusterPersonnelList = New InsCollection(Of ClaimPersonnel)()
            End If

            Return m_InsideAdjusterPersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_InsideAdjusterPersonnelList = value
        End Set
    End Property
    Public Property OutsideAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            If m_OutsideAdjusterPersonnelList Is Nothing Then
                m_OutsideAdjusterPersonnelList = New InsCollection(Of ClaimPersonnel)()
            End If

            Return m_OutsideAdjusterPersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_OutsideAdjusterPersonnelList = value
        End Set
    End Property
    Public Property SIUAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            If m_SIUAdjusterPersonnelList Is Nothing Then
                m_SIUAdjusterPersonnelList = New InsCollection(Of ClaimPersonnel)()
            End If

            Return m_SIUAdjusterPersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_SIUAdjusterPersonnelList = value
        End Set
    End Property
    Public Property SUBROAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            If m_SUBROAdjusterPersonnelList Is Nothing Then
                m_SUBROAdjusterPersonnelList = New InsCollection(Of ClaimPersonnel)()
            End If

            Return m_SUBROAdjusterPersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_SUBROAdjusterPersonnelList = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same lazy creation as the other lists. A new role list needs both this getter
    ''' pattern and its own DataMember field to be sent.
    ''' </summary>
    Public Property SalvageAdjusterPersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            If m_SalvageAdjusterPersonnelList Is Nothing Then
                m_SalvageAdjusterPersonnelList = New InsCollection(Of ClaimPersonnel)()
            End If

            Return m_SalvageAdjusterPersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_SalvageAdjusterPersonnelList = value
        End Set
    End Property

#End Region

#Region " SerializationHooks "

    ''' <summary>
    ''' These hooks have empty bodies. No list is created or trimmed around serialization, so each
    ''' list goes out as its field holds it, whether Nothing, empty or filled.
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
''' WrapperName names the element that wraps the message body, and client and service must agree on
''' it.
''' </summary>
<MessageContract(WrapperName:="GetClaimPersonnelForOffice.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="GetClaimPersonnelForOffice.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
