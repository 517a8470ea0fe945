' Describes a police department as a ClaimEntity mapped to the ClaimPoliceDept table and keyed by
' claimpolicedept_id. Its Entity attribute names the police department name, address, phone and
' email link tables. The key is an IdValue object rather than an integer, and its getter creates
' one when the field is Nothing. No serialization callbacks are defined here, so fields absent
' from serialized input keep their default values.
Option Strict On
Imports Diamond.Common.Attributes

Namespace Objects.Claims.PoliceFire

  <Serializable()>
  <System.Runtime.Serialization.DataContractAttribute(Name:="ClaimPoliceDepartment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("connection_company", "ClaimPoliceDept", "claimpolicedept_id", New String() {"claimpolicedept_id"})>
  <Entity("ClaimPoliceDeptNameLink", "ClaimPoliceDeptAddressLink", "ClaimPoliceDeptPhoneLink", "ClaimPoliceDeptEmailLink", True, False, False, False, False)>
  Public Class PoliceDepartment
    Inherits ClaimEntity

#Region "Fields"
    <DataField("claimpolicedept_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimPoliceDeptId", EmitDefaultValue:=False)>
    Protected m_ClaimPoliceDeptId As IdValue

    <DataField("claimpayee_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
    Protected m_ClaimPayeeId As Integer

    <DataField("enabled")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Enabled", EmitDefaultValue:=False)>
    Protected m_Enabled As Boolean

#End Region

#Region "Properties"


    ''' <summary>
    ''' Reading never returns Nothing: a department read back without a key, or one whose key was
    ''' set to Nothing, gets a fresh IdValue on the next read.
    ''' </summary>
    Public Property ClaimPoliceDeptId() As IdValue
      Get
        If m_ClaimPoliceDeptId Is Nothing Then
          Me.m_ClaimPoliceDeptId = New IdValue
        End If
        Return Me.m_ClaimPoliceDeptId
      End Get
      Set(value As IdValue)
        SetFieldValue(Me.m_ClaimPoliceDeptId, value, "ClaimPoliceDeptId")
      End Set
    End Property

    Public Property ClaimPayeeId() As Integer
      Get
        Return Me.m_ClaimPayeeId
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_ClaimPayeeId, value, "ClaimPayeeId")
      End Set
    End Property

    Public Property Enabled() As Boolean
      Get
        Return Me.m_Enabled
      End Get
      Set(value As Boolean)
        SetFieldValue(Me.m_Enabled, value, "Enabled")
      End Set
    End Property
#End Region


  End Class

End Namespace
