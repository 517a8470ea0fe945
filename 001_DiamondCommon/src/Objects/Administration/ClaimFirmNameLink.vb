' Represents one row joining a claim firm to a name record and a name/address source, stored in
' the ClaimFirmNameLink table and carried as a data contract. The table attribute lists the three
' link columns, and each field pairs one of those columns with a wire member name. Every setter
' funnels through SetFieldValue on InsObject instead of assigning the field.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' Administration.ClaimFirmNameLink
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    <DataTable("Connection_Company", "ClaimFirmNameLink", "", "claimfirm_id,name_id,,nameaddresssource_id")> _
     Public Class ClaimFirmNameLink
        Inherits InsObject

#Region " Private Variables "
        ''' <summary>
        ''' The column names used here also appear in the DataTable attribute's column list. A
        ''' column renamed on a field would no longer match that list.
        ''' </summary>
        <DataField("claimfirm_id")> _
         <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)> _
         Protected m_ClaimFirmId As Integer

        <DataField("name_id")> _
         <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
         Protected m_NameId As Integer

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
                SetFieldValue(m_ClaimFirmId, value, "ClaimFirmId", True)
            End Set
        End Property
        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                ' m_NameId is passed ByRef so SetFieldValue writes the field itself. "NameId" is
                ' the public property name handed along with it.
                SetFieldValue(m_NameId, value, "NameId", True)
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
