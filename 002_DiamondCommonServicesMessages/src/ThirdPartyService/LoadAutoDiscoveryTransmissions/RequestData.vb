' Request data for loading auto-discovery transmissions, naming a policy id and a third-party type
' id. Both are plain integers that are omitted from the message when 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.LoadAutoDiscoveryTransmissions


    ''' <summary>
    ''' KnownType registers these types with the data contract serializer so they can be resolved
    ''' when this contract is processed.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Policy.Image))>
    <KnownType(GetType(Enums.Interface.InterfaceType))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32
        Public Property PolicyId As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Int32)
                Me.m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Int32
        Public Property ThirdPartyTypeId As Int32
            Get
                Return Me.m_ThirdPartyTypeId
            End Get
            Set
                Me.m_ThirdPartyTypeId = Value
            End Set
        End Property

    End Class

End Namespace
