' Describes a police officer as a ClaimEntity mapped to the ClaimPoliceOfficer table and keyed by
' claimpoliceofficer_id, with the name, address, phone and email link tables named in its Entity
' attribute. Alongside its own IdValue key, it stores the claimpolicedept_id column as a plain
' integer, the same column that PoliceDepartment uses as its key. Setters go through the inherited
' SetFieldValue with the property name.
Option Strict On
Imports Diamond.Common.Attributes

Namespace Objects.Claims.PoliceFire

  <Serializable()>
  <System.Runtime.Serialization.DataContractAttribute(Name:="ClaimPoliceOfficer", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("connection_company", "ClaimPoliceOfficer", "claimpoliceofficer_id", New String() {"claimpoliceofficer_id"})>
  <Entity("ClaimPoliceOfficerNameLink", "ClaimPoliceOfficerAddressLink", "ClaimPoliceOfficerPhoneLink", "ClaimPoliceOfficerEmailLink", True, False, False, False, False)>
  Public Class PoliceOfficer
    Inherits ClaimEntity

#Region "Fields"
    <DataField("claimpoliceofficer_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimPoliceOfficerId", EmitDefaultValue:=False)>
    Protected m_ClaimPoliceOfficerId As IdValue

    ''' <summary>
    ''' A plain Integer, unlike PoliceDepartment's IdValue key on the same column name. A value of 0
    ''' is left out of the serialized output.
    ''' </summary>
    <DataField("claimpolicedept_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimPoliceDeptId", EmitDefaultValue:=False)>
    Protected m_ClaimPoliceDeptId As Integer

    <DataField("claimpayee_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
    Protected m_ClaimPayeeId As Integer

    <DataField("enabled")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Enabled", EmitDefaultValue:=False)>
    Protected m_Enabled As Boolean

#End Region

#Region "Properties"

    ''' <summary>
    ''' Lazily creates the IdValue in the same way PoliceDepartment does, so callers can read the
    ''' key of a new officer without checking for Nothing.
    ''' </summary>
    Public Property ClaimPoliceOfficerId() As IdValue
      Get
        If m_ClaimPoliceOfficerId Is Nothing Then
          Me.m_ClaimPoliceOfficerId = New IdValue
        End If
        Return Me.m_ClaimPoliceOfficerId
      End Get
      Set(value As IdValue)
        SetFieldValue(Me.m_ClaimPoliceOfficerId, value, "ClaimPoliceOfficerId")
      End Set
    End Property

    Public Property ClaimPoliceDeptId() As Integer
      Get
        Return Me.m_ClaimPoliceDeptId
      End Get
      Set(value As Integer)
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

#Region "Constructors"
    ''' <summary>
    ''' The body is empty, but the parameterless base constructor is still called implicitly. This
    ''' class has no field initializers to run after it.
    ''' </summary>
    Public Sub New()

    End Sub
#End Region
  End Class

End Namespace
