Imports Diamond.Common.Services.Messages.MessageBases
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Personnel
Imports Diamond.Common.Objects

Namespace ClaimsService.GetClaimPersonnel
''' <summary>
''' Carries the filter values for a claim personnel lookup. The three Id members below set
''' EmitDefaultValue False, so an Id left at 0 is dropped from the message and reads back as 0 on
''' the receiving side.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Public Properties "

#Region " Data Members "

    ''' <summary>
    ''' A value of 0 here is not sent, so 0 and "not set" look the same to the receiver.
    ''' </summary>
    <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
    Private m_ClaimPersonnelId As Integer

    <DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)>
    Private m_ClaimOfficeId As Integer

    <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
    Private m_ClaimPersonnelTypeId As Integer

    ''' <summary>
    ''' This member does not set EmitDefaultValue False, so it is always written, including when it
    ''' is -1 or 0.
    ''' </summary>
    <DataMember(Name:="ClaimAdjusterTypeId")>
    Private m_ClaimAdjusterTypeId As Integer = -1

#End Region

    Public Property ClaimPersonnelId As Integer
        Get
            Return m_ClaimPersonnelId
        End Get
        Set(value As Integer)
            m_ClaimPersonnelId = value
        End Set
    End Property
    Public Property ClaimOfficeId As Integer
        Get
            Return m_ClaimOfficeId
        End Get
        Set(value As Integer)
            m_ClaimOfficeId = value
        End Set
    End Property
    Public Property ClaimPersonnelTypeId As Integer
        Get
            Return m_ClaimPersonnelTypeId
        End Get
        Set(value As Integer)
            m_ClaimPersonnelTypeId = value
        End Set
    End Property

    ''' <summary>
    ''' The -1 initializer applies only to objects made with New. DataContractSerializer runs no
    ''' constructors or field initializers when it deserializes, so on the receiving side this value
    ''' comes only from the message.
    ''' </summary>
    Public Property ClaimAdjusterTypeId As Integer
        Get
            Return m_ClaimAdjusterTypeId
        End Get
        Set(value As Integer)
            m_ClaimAdjusterTypeId = value
        End Set
    End Property
#End Region

End Class

''' <summary>
''' KnownType registers ClaimPersonnel with the serializer for the items in PersonnelList.
''' </summary>
<DataContract()>
<KnownType(GetType(ClaimPersonnel))>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Public Properties "

#Region " Data Members "

    ''' <summary>
    ''' When the list is Nothing it is left out of the message and deserializes as Nothing, not as
    ''' an empty collection.
    ''' </summary>
    <DataMember(Name:="PersonnelList", EmitDefaultValue:=False)>
    Private m_PersonnelList As InsCollection(Of ClaimPersonnel)

#End Region

    ''' <summary>
    ''' This getter does no lazy creation, so PersonnelList may be Nothing and callers must check it
    ''' before iterating.
    ''' </summary>
    Public Property PersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            Return m_PersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_PersonnelList = value
        End Set
    End Property

#End Region

#Region " SerializationHooks "

    ''' <summary>
    ''' The serializer calls these three hooks before serializing, after serializing and after
    ''' deserializing. Their bodies are empty, so they change no state.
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
End Namespace
