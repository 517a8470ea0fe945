' Groups police and fire details: a fire department, a police department and a police officer
' object, plus badge number, case number, violations text and a notified flag. The three child
' objects are created with the instance and recreated by their getters whenever the field is
' Nothing, so those getters never return Nothing. The Children property registers the three
' objects by name, with getter and setter delegates, on top of the base class's children, and
' builds that registry once per instance. The serialization callbacks treat blank text fields as
' omitted on output and as String.Empty in memory.
Option Strict On

Imports Diamond.Common.Attributes

Namespace Objects.Claims.PoliceFire

  <Serializable()>
  <System.Runtime.Serialization.KnownType(GetType(ClaimPoliceFire))>
  <System.Runtime.Serialization.DataContractAttribute(Name:="ClaimPoliceFire", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class ClaimPoliceFire
    Inherits InsObject

#Region "Fields"

    ''' <summary>
    ''' Typed as this same class, which the KnownType attribute on the class also names. Nothing in
    ''' this class reads or sets it except its own property.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Original", EmitDefaultValue:=False)>
    Protected m_Original As ClaimPoliceFire

    ''' <summary>
    ''' Initialized here so a new instance already has all three child objects. These initializers
    ''' run after the base constructor called in New.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ClaimFireDept", EmitDefaultValue:=False)>
    Protected m_ClaimFireDept As New ClaimFireDept

    <System.Runtime.Serialization.DataMember(Name:="ClaimPoliceDept", EmitDefaultValue:=False)>
    Protected m_ClaimPoliceDept As New PoliceDepartment

    <System.Runtime.Serialization.DataMember(Name:="ClaimPoliceOfficer", EmitDefaultValue:=False)>
    Protected m_ClaimPoliceOfficer As New PoliceOfficer

    <System.Runtime.Serialization.DataMember(Name:="OfficerBadgeNumber", EmitDefaultValue:=False)>
    Protected m_OfficerBadgeNumber As String

    <System.Runtime.Serialization.DataMember(Name:="PoliceCaseNumber", EmitDefaultValue:=False)>
    Protected m_PoliceCaseNumber As String

    <System.Runtime.Serialization.DataMember(Name:="PoliceNotified", EmitDefaultValue:=False)>
    Protected m_PoliceNotified As Boolean

    <System.Runtime.Serialization.DataMember(Name:="Violations", EmitDefaultValue:=False)>
    Protected m_Violations As String

    ''' <summary>
    ''' Excluded from serialization, so after an object is read back this field is Nothing and
    ''' Children rebuilds the registry on first access.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of ClaimPoliceFire)

#End Region

#Region "Properties"

    Public Property Original() As ClaimPoliceFire
      Get
        Return Me.m_Original
      End Get
      Set(value As ClaimPoliceFire)
        SetFieldValue(Me.m_Original, value, "Original")
      End Set
    End Property

    ''' <summary>
    ''' Setting Nothing is allowed, but the next read replaces it: assigning Nothing and then
    ''' reading ClaimFireDept returns a new, empty ClaimFireDept. Unlike the scalar setters, the
    ''' three child setters pass False as a fourth argument to SetFieldValue.
    ''' </summary>
    Public Property ClaimFireDept() As ClaimFireDept
      Get
        If (Me.m_ClaimFireDept Is Nothing) Then
          Me.m_ClaimFireDept = New ClaimFireDept
        End If
        Return Me.m_ClaimFireDept
      End Get
      Set(value As ClaimFireDept)
        SetFieldValue(Me.m_ClaimFireDept, value, "ClaimFireDept", False)
      End Set
    End Property

    Public Property ClaimPoliceDept() As PoliceDepartment
      Get
        If (Me.m_ClaimPoliceDept Is Nothing) Then
          Me.m_ClaimPoliceDept = New PoliceDepartment
        End If
        Return Me.m_ClaimPoliceDept
      End Get
      Set(value As PoliceDepartment)
        SetFieldValue(Me.m_ClaimPoliceDept, value, "ClaimPoliceDept", False)
      End Set
    End Property

    Public Property ClaimPoliceOfficer() As PoliceOfficer
      Get
        If (Me.m_ClaimPoliceOfficer Is Nothing) Then
          Me.m_ClaimPoliceOfficer = New PoliceOfficer
        End If
        Return Me.m_ClaimPoliceOfficer
      End Get
      Set(value As PoliceOfficer)
        SetFieldValue(Me.m_ClaimPoliceOfficer, value, "ClaimPoliceOfficer", False)
      End Set
    End Property

    Public Property OfficerBadgeNumber() As String
      Get
        Return Me.m_OfficerBadgeNumber
      End Get
      Set(value As String)
        SetFieldValue(Me.m_OfficerBadgeNumber, value, "OfficerBadgeNumber")
      End Set
    End Property

    Public Property PoliceCaseNumber() As String
      Get
        Return Me.m_PoliceCaseNumber
      End Get
      Set(value As String)
        SetFieldValue(Me.m_PoliceCaseNumber, value, "PoliceCaseNumber")
      End Set
    End Property

    Public Property PoliceNotified() As Boolean
      Get
        Return Me.m_PoliceNotified
      End Get
      Set(value As Boolean)
        SetFieldValue(Me.m_PoliceNotified, value, "PoliceNotified")
      End Set
    End Property

    Public Property Violations() As String
      Get
        Return Me.m_Violations
      End Get
      Set(value As String)
        SetFieldValue(Me.m_Violations, value, "Violations")
      End Set
    End Property
#End Region

#Region "Public Methods/Functions"

    ''' <summary>
    ''' Built only on first read and then cached. The wrapper is seeded with MyBase.Children and
    ''' then gets one entry per child object. Each entry has a name and a getter and setter that go
    ''' through the public properties, so reads through the registry also get the lazily created
    ''' objects.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Diamond.Common.Objects.Children
      Get
        If (Me.m_Children Is Nothing) Then
          Me.m_Children = New Children(Of ClaimPoliceFire)(MyBase.Children)

          Me.m_Children.Add(Of ClaimFireDept)("ClaimFireDept", Function(x) x.ClaimFireDept, Sub(x, y) x.ClaimFireDept = y)
          Me.m_Children.Add(Of PoliceDepartment)("ClaimPoliceDept", Function(x) x.ClaimPoliceDept, Sub(x, y) x.ClaimPoliceDept = y)
          Me.m_Children.Add(Of PoliceOfficer)("ClaimPoliceOfficer", Function(x) x.ClaimPoliceOfficer, Sub(x, y) x.ClaimPoliceOfficer = y)


        End If
        Return Me.m_Children
      End Get
    End Property

#End Region

#Region "Constructors"

    Public Sub New()
      MyBase.New
    End Sub

#End Region

#Region "Serialization"

    ''' <summary>
    ''' A badge number of two spaces, say, becomes Nothing here and is not written.
    ''' OnSerializedMethod then sets it to String.Empty, so the spaces are not kept.
    ''' </summary>
    <Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
      If Me.m_OfficerBadgeNumber Is Nothing OrElse Me.m_OfficerBadgeNumber.Trim = String.Empty Then Me.m_OfficerBadgeNumber = Nothing
      If Me.m_PoliceCaseNumber Is Nothing OrElse Me.m_PoliceCaseNumber.Trim = String.Empty Then Me.m_PoliceCaseNumber = Nothing
      If Me.m_Violations Is Nothing OrElse Me.m_Violations.Trim = String.Empty Then Me.m_Violations = Nothing

    End Sub

    <Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
      If Me.m_OfficerBadgeNumber Is Nothing Then Me.m_OfficerBadgeNumber = String.Empty
      If Me.m_PoliceCaseNumber Is Nothing Then Me.m_PoliceCaseNumber = String.Empty
      If Me.m_Violations Is Nothing Then Me.m_Violations = String.Empty
    End Sub

    ''' <summary>
    ''' Text fields missing from the input come back as String.Empty. The child objects are not
    ''' touched here; their getters create them if they were missing.
    ''' </summary>
    <Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
      If Me.m_OfficerBadgeNumber Is Nothing Then Me.m_OfficerBadgeNumber = String.Empty
      If Me.m_PoliceCaseNumber Is Nothing Then Me.m_PoliceCaseNumber = String.Empty
      If Me.m_Violations Is Nothing Then Me.m_Violations = String.Empty
    End Sub

#End Region

  End Class

End Namespace
