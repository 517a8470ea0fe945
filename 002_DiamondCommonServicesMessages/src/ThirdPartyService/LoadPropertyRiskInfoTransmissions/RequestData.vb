' Holds the single policy id whose property risk transmissions are to be loaded. A PolicyId of 0
' is left out of the serialized message and reads back as 0.
Imports System.Xml.Serialization
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports System.Runtime.Serialization

Namespace ThirdPartyService.LoadPropertyRiskInfoTransmissions
    <DataContract>
    <KnownType(GetType(PropertyRiskInfoTransmission))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

    End Class
End Namespace
