' Holds the filters for loading a claim's transaction list: a version id, the claim control id,
' the claimant and feature numbers that narrow it, and whether offsets are included. Every member
' is a value type with EmitDefaultValue off, so zeros and False are never put on the wire.
Namespace ClaimsService.LoadTransactionList

  <System.Runtime.Serialization.DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region " Properties "
    <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Private m_VersionId As Integer
    Public Property VersionId() As Integer
      Get
        Return Me.m_VersionId
      End Get
      Set(ByVal value As Integer)
        Me.m_VersionId = value
      End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer
    Public Property ClaimControlId() As Integer
      Get
        Return Me.m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimControlId = value
      End Set
    End Property

    ''' <summary>
    ''' A ClaimantNum or ClaimFeatureNum of 0 is dropped from the message. A 0 therefore arrives
    ''' exactly as if the value had never been set.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
    Private m_ClaimantNum As Integer
    Public Property ClaimantNum() As Integer
      Get
        Return Me.m_ClaimantNum
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimantNum = value
      End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
    Private m_ClaimFeatureNum As Integer
    Public Property ClaimFeatureNum() As Integer
      Get
        Return Me.m_ClaimFeatureNum
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimFeatureNum = value
      End Set
    End Property

    ''' <summary>
    ''' False is omitted and True is sent. The receiver's default for a missing member is also
    ''' False.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ShowOffsets", EmitDefaultValue:=False)> _
    Private m_ShowOffsets As Boolean
    Public Property ShowOffsets() As Boolean
      Get
        Return Me.m_ShowOffsets
      End Get
      Set(ByVal value As Boolean)
        Me.m_ShowOffsets = value
      End Set
    End Property

#End Region

  End Class
End Namespace
