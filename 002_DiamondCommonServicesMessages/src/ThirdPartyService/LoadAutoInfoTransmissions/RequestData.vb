' Asks for auto info transmissions by policy id and third party type id, both plain integers. With
' EmitDefaultValue off, a zero id is left out of the message and arrives as zero, so zero cannot
' be told apart from unset.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ThirdPartyService.LoadAutoInfoTransmissions

    <DataContract(), KnownType(GetType(Objects.Policy.Image))>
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

        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer
        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal value As Integer)
                m_ThirdPartyTypeId = value
            End Set
        End Property

    End Class

End Namespace
