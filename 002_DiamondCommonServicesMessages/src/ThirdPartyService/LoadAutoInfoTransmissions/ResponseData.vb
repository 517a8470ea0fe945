Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadAutoInfoTransmissions

    ''' <summary>
    ''' Loaded auto info transmissions for a policy.
    ''' </summary>
    <DataContract(), KnownType(GetType(Objects.ThirdParty.AutoInfoTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The data contract binds this field, not the property, so serialization and
        ''' deserialization read and write it directly and skip both the lazy creation and
        ''' SetFieldValue; with EmitDefaultValue False, a Nothing field is left out of the message
        ''' and stays Nothing after deserialization until the getter is first read.
        ''' </summary>
        <DataMember(Name:="AutoInfoTransmissions", EmitDefaultValue:=False)>
        Private m_AutoInfoTransmissions As Objects.InsCollection(Of Objects.ThirdParty.AutoInfoTransmission)

        Public Property AutoInfoTransmissions() As Objects.InsCollection(Of Objects.ThirdParty.AutoInfoTransmission)
            Get
                ' Never returns Nothing; an empty collection is created on first read, while a
                ' never-read collection stays out of the message.
                If m_AutoInfoTransmissions Is Nothing Then m_AutoInfoTransmissions = New Objects.InsCollection(Of Objects.ThirdParty.AutoInfoTransmission)
                Return m_AutoInfoTransmissions
            End Get
            Set(value As Objects.InsCollection(Of Objects.ThirdParty.AutoInfoTransmission))
                ' Assignments go through the inherited SetFieldValue with the same member name the
                ' data contract uses, unlike the getter, which assigns the field directly.
                SetFieldValue(m_AutoInfoTransmissions, value, "AutoInfoTransmissions", False)
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these hooks before serializing, after serializing and after
        ''' deserializing.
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

End Namespace
