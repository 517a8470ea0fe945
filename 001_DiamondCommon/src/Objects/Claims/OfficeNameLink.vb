' Maps a ClaimOfficeNameLink row, holding a claim office id, a nameaddresssource id and a name id,
' onto a data-contract object whose setters go through the inherited SetFieldValue. It parallels
' OfficeAddressLink and, like it, has no serialization callbacks.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization

Namespace Objects.Claims
    ''' <summary>
    ''' The column array names all three id columns: the claimoffice_id and nameaddresssource_id
    ''' shared with OfficeAddressLink, plus name_id.
    ''' </summary>
    <DataTable("connection_company", "ClaimOfficeNameLink", "", {"claimoffice_id", "nameaddresssource_id", "name_id"})> _
        <DataContract(Name:="ClaimOfficeNameLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
        <Serializable()> _
         Public Class OfficeNameLink : Inherits InsObject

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
        ''' Like the other ids here, a NameId of 0 is not written because of EmitDefaultValue:=False
        ''' and reads back as 0.
        ''' </summary>
        <DataField("name_id")> _
      <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
      Protected m_NameId As Integer
        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property
#End Region

    End Class
End Namespace
