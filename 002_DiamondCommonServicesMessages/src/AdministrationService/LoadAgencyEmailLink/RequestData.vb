' Defines the data for loading an agency email link, made of three integer keys: an agency id, an
' email id and a name-address source id. Each key is a private field exposed through a plain
' property.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAgencyEmailLink
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Any key with the value 0 is left out of the message, so a receiver cannot tell a zero
        ''' key from one never set. A request with all three keys at 0 serializes with none of them.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        <DataMember(Name:="EmailId", EmitDefaultValue:=False)> _
        Private m_EmailId As Integer

        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Private m_NameAddressSourceId As Integer

        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal value As Integer)
                Me.m_AgencyId = value
            End Set
        End Property

        Public Property EmailId() As Integer
            Get
                Return Me.m_EmailId
            End Get
            Set(ByVal value As Integer)
                Me.m_EmailId = value
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                Me.m_NameAddressSourceId = value
            End Set
        End Property

    End Class
End Namespace
