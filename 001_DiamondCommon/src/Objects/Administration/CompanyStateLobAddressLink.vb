' Links a company/state/line-of-business entry to an address, tagged with a name/address source,
' in the Companystatelobaddresslink table; both column arguments of DataTable are empty. Two ids
' are plain integers, while the address id is an IdValue object. Its getter creates an instance on
' demand, so callers get an object rather than Nothing even when none was set or deserialized.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    '' <summary>
    '' Administration.Companystatelobaddresslink
    '' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    <DataTable("Connection_Company", "Companystatelobaddresslink", "", "")> _
    <DataFieldMissing("pcadded_date", "added_date")> _
    Public Class Companystatelobaddresslink
        Inherits InsObject

#Region " Private Fields "
        <DataField("companystatelob_id")> _
         <DataMember(Name:="CompanystateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanystateLobId As Integer

        <DataField("nameaddresssource_id")> _
         <DataMember(Name:="NameAddresssourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddresssourceId As Integer

        ''' <summary>
        ''' Unlike the integer ids, this field is a reference that starts as Nothing. While it is
        ''' Nothing, EmitDefaultValue False keeps it out of serialized output.
        ''' </summary>
        <DataField("address_id")> _
       <DataMember(Name:="AddressID", EmitDefaultValue:=False)> _
      Protected m_AddressID As IdValue
#End Region
#Region " Public Properties "
        Public Property CompanystateLobId As Integer
            Get
                Return m_CompanystateLobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanystateLobId, value, "CompanystateLobId", True)
            End Set
        End Property

        Public Property NameAddresssourceId As Integer
            Get
                Return m_NameAddresssourceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameAddresssourceId, value, "NameAddresssourceId", True)
            End Set
        End Property

        Public Property AddressID As IdValue
            Get
                ' Lazy creation happens in the getter itself, so merely reading AddressID gives
                ' the field an IdValue. An object that was never read can still serialize with no
                ' AddressID member.
                If m_AddressID Is Nothing Then m_AddressID = New IdValue

                Return m_AddressID
            End Get
            Set(value As IdValue)
                ' Setting Nothing is passed through to SetFieldValue as is. The next read then
                ' replaces it with a new IdValue.
                SetFieldValue(m_AddressID, value, "AddressID", True)
            End Set
        End Property
#End Region
    End Class
End Namespace
