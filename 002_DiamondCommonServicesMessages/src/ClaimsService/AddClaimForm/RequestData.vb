' Request body for adding a claim form. It identifies the claim control, claimant, feature and
' transaction by number, plus the ClaimFormSource, claim forms id and version id. Every property
' is a plain pass-through with no validation or serialization callbacks, so nothing here checks
' that the numbers are consistent.
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.AddClaimForm

  <DataContract(Name:="RequestData", [Namespace]:=InsConstants.Ralrolor)> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Private Members"

    ''' <summary>
    ''' With EmitDefaultValue False on every member, any id left at 0 and a ClaimFormSource at its
    ''' zero value are not written, and the receiver sees the same 0 after reading. A 0 sent on
    ''' purpose therefore looks the same as one never set.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
    Private m_ClaimantNum As Integer

    <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
    Private m_FeatureNum As Integer

    ''' <summary>
    ''' Only the enum's zero value is dropped from the wire; every other ClaimFormSource value is
    ''' written.
    ''' </summary>
    <DataMember(Name:="ClaimFormSource", EmitDefaultValue:=False)> _
    Private m_ClaimFormSource As ClaimFormSource

    <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)> _
    Private m_TransactionNum As Integer

    <DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)> _
    Private m_ClaimFormsId As Integer

    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Private m_VersionId As Integer

#End Region

#Region "Public Properties"
    Public Property ClaimControlId() As Integer
      Get
        Return Me.m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimControlId = value
      End Set
    End Property

    Public Property ClaimantNum() As Integer
      Get
        Return Me.m_ClaimantNum
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimantNum = value
      End Set
    End Property

    Public Property FeatureNum() As Integer
      Get
        Return Me.m_FeatureNum
      End Get
      Set(ByVal value As Integer)
        Me.m_FeatureNum = value
      End Set
    End Property

    Public Property ClaimFormSource() As ClaimFormSource
      Get
        Return Me.m_ClaimFormSource
      End Get
      Set(ByVal value As ClaimFormSource)
        Me.m_ClaimFormSource = value
      End Set
    End Property

    Public Property TransactionNum() As Integer
      Get
        Return Me.m_TransactionNum
      End Get
      Set(ByVal value As Integer)
        Me.m_TransactionNum = value
      End Set
    End Property

    Public Property ClaimFormsId() As Integer
      Get
        Return Me.m_ClaimFormsId
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimFormsId = value
      End Set
    End Property

    Public Property VersionId() As Integer
      Get
        Return Me.m_VersionId
      End Get
      Set(ByVal value As Integer)
        Me.m_VersionId = value
      End Set
    End Property
#End Region

  End Class

End Namespace
