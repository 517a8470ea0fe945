' Maps a ClaimOfficeAddressLink row, holding a claim office id, a nameaddresssource id and an
' address id, onto a data-contract object whose setters go through the inherited SetFieldValue. It
' has no string fields and no serialization callbacks, so every value travels as a plain integer.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization

Namespace Objects.Claims
    ''' <summary>
    ''' All three id columns are listed together in the column array with an empty third argument,
    ''' matching OfficeNameLink except that address_id takes the place of name_id.
    ''' </summary>
    <DataTable("connection_company", "ClaimOfficeAddressLink", "", {"claimoffice_id", "nameaddresssource_id", "address_id"})> _
      <DataContract(Name:="ClaimOfficeAddressLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
      <Serializable()> _
      Public Class OfficeAddressLink : Inherits InsObject

#Region " Properties "

        <DataField("claimoffice_id")> _
      <DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)> _
      Protected m_ClaimOfficeId As Integer
        Public Property ClaimOfficeId() As Integer
            Get
                Return m_ClaimOfficeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimOfficeId, value, "ClaimOfficeId", True)
            End Set
        End Property

        <DataField("nameaddresssource_id")> _
      <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
      Protected m_NameAddressSourceId As Integer
        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        ''' <summary>
        ''' A 0 in any of these ids equals the Integer default, so EmitDefaultValue:=False leaves it
        ''' out of the output and it reads back as 0.
        ''' </summary>
        <DataField("address_id")> _
      <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
      Protected m_AddressId As Integer
        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
