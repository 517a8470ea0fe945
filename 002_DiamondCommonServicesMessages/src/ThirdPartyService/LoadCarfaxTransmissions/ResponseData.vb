' Defines both halves of the Carfax transmission load: a request holding only a policy id, and a
' response holding a collection of Carfax transmissions. Both serialize their private fields with
' EmitDefaultValue off, and the response's hooks are empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Enums.ThirdParty

Namespace ThirdPartyService.LoadCarfaxTransmissions

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

    End Class

    <DataContract(),
    KnownType(GetType(Objects.ThirdParty.CarfaxTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CarfaxTransmissions", EmitDefaultValue:=False)>
        Private m_CarfaxTransmissions As Objects.InsCollection(Of Objects.ThirdParty.CarfaxTransmission)
        Public Property CarfaxTransmissions() As Objects.InsCollection(Of Objects.ThirdParty.CarfaxTransmission)
            Get
                ' There is no lazy creation here, unlike the auto discovery responses. The getter
                ' returns Nothing when no collection was set or none arrived, so callers must
                ' check before iterating.
                Return m_CarfaxTransmissions
            End Get
            Set(value As Objects.InsCollection(Of Objects.ThirdParty.CarfaxTransmission))
                m_CarfaxTransmissions = value
            End Set
        End Property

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
