' Links a fire department to a name record, with each row identified by the three columns
' claimfiredept_id, name_id and nameaddresssource_id together rather than by a single key column.
' Its Entity attribute names this same ClaimFireDeptNameLink table first, followed by the address,
' phone and email link tables for fire departments. Each setter passes the public property name to
' SetFieldValue.
Option Strict On
Imports Diamond.Common.Attributes

Namespace Objects.Claims.PoliceFire

  <Serializable()>
  <System.Runtime.Serialization.DataContractAttribute(Name:="ClaimFireDepartmentNameLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company", "ClaimFireDeptNameLink", "", New String() {"claimfiredept_id", "name_id", "nameaddresssource_id"})>
  <Entity("ClaimFireDeptNameLink", "ClaimFireDeptAddressLink", "ClaimFireDeptPhoneLink", "ClaimFireDeptEmailLink", True, False, False, False, False)>
  Public Class FireDeptNameLink
    Inherits InsObject

    <DataField("claimfiredept_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimFireDeptId", EmitDefaultValue:=False)>
    Protected m_ClaimFireDeptId As Integer

    ''' <summary>
    ''' The field is spelled m_Nameid while the property and the contract member use NameId; both
    ''' refer to the name_id column.
    ''' </summary>
    <DataField("name_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="NameId", EmitDefaultValue:=False)>
    Protected m_Nameid As Integer

    <DataField("nameaddresssource_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
    Protected m_NameAddressSourceId As Integer


    Public Property ClaimFireDeptId() As Integer
      Get
        Return Me.m_ClaimFireDeptId
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_ClaimFireDeptId, value, "ClaimFireDeptId")
      End Set
    End Property

    Public Property NameId() As Integer
      Get
        Return Me.m_Nameid
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_Nameid, value, "NameId")
      End Set
    End Property


    Public Property NameAddressSourceId() As Integer
      Get
        Return Me.m_NameAddressSourceId
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_NameAddressSourceId, value, "NameAddressSourceId")
      End Set
    End Property

    Public Sub New()
      MyBase.New
    End Sub
  End Class

End Namespace
