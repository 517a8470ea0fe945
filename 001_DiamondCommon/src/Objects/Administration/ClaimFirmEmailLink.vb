' Holds one row that ties a claim firm to an email record and to a name/address source, mapped to
' the ClaimFirmEmailLink table on the Connection_Company connection and exchanged as a data
' contract. Each protected field carries two names: a DataField column name for the table and a
' DataMember name for the wire. Properties read their field directly and write only through the
' inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' Administration.ClaimFirmEmailLink
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    <DataTable("Connection_Company", "ClaimFirmEmailLink", "", "claimfirm_id,email_id,nameaddresssource_id")> _
    Public Class ClaimFirmEmailLink
        Inherits InsObject

#Region " Private Variables "
        ''' <summary>
        ''' EmitDefaultValue False means a ClaimFirmId of 0 is left out of the serialized output. A
        ''' reader that finds it missing gets 0 again, so the value comes back unchanged.
        ''' </summary>
        <DataField("claimfirm_id")> _
        <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)> _
        Protected m_ClaimFirmId As Integer

        <DataField("email_id")> _
        <DataMember(Name:="EmailId", EmitDefaultValue:=False)> _
        Protected m_EmailId As Integer

        <DataField("nameaddresssource_id")> _
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddressSourceId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimFirmId As Integer
            Get
                Return m_ClaimFirmId
            End Get
            Set(value As Integer)
                ' The field goes in by reference with the public property name, not the column
                ' name claimfirm_id. The email and source setters below follow the same pattern.
                SetFieldValue(m_ClaimFirmId, value, "ClaimFirmId", True)
            End Set
        End Property
        Public Property EmailId As Integer
            Get
                Return m_EmailId
            End Get
            Set(value As Integer)
                SetFieldValue(m_EmailId, value, "EmailId", True)
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property
#End Region
    End Class
End Namespace
