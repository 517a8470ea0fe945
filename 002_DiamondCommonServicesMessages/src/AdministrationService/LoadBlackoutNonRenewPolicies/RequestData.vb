' Request payload for loading blackout non-renew policies. It sends a HurricaneBlackoutId and a
' collection of BlackoutNonRenewPolicies, and the KnownType attribute registers that element type
' with the serializer.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration


Namespace AdministrationService.LoadBlackoutNonRenewPolicies

    <DataContract()>
    <KnownType(GetType(BlackoutNonRenewPolicies))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The fields are Protected, so derived request types can reach them directly. Only the
        ''' Name value "HurricaneBlackoutId" reaches the message, whatever the casing of the field
        ''' or property.
        ''' </summary>
        <DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False)>
        Protected m_HurricaneBlackoutid As Long

        Public Property HurricaneBlackoutid As Long
            Get
                Return m_HurricaneBlackoutid
            End Get
            Set(ByVal value As Long)
                m_HurricaneBlackoutid = value
            End Set
        End Property

        <DataMember(Name:="NonRenewPolicies", EmitDefaultValue:=False)>
        Protected m_NonRenewPolicies As New InsCollection(Of BlackoutNonRenewPolicies)
        Public Property NonRenewPolicies() As InsCollection(Of BlackoutNonRenewPolicies)
            Get
                Return m_NonRenewPolicies
            End Get
            Set(ByVal value As InsCollection(Of BlackoutNonRenewPolicies))
                m_NonRenewPolicies = value
            End Set
        End Property


    End Class

End Namespace
