' Request payload for an automatic transaction on a policy: type id, reason id and remark text;
' the serialization callbacks keep blank remarks off the wire and empty rather than Nothing in
' memory.
Imports System.Runtime.Serialization

Namespace SupportService.AutoTrans
    ''' <summary>
    ''' The request object used for AutoTrans.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region " Fields "

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> _
        Private m_TransTypeId As Integer

        <DataMember(Name:="TransReasonId", EmitDefaultValue:=False)> _
        Private m_TransReasonId As Integer

        ''' <summary>
        ''' Nothing until set or until a serialization callback runs.
        ''' </summary>
        <DataMember(Name:="TransRemark", EmitDefaultValue:=False)> _
        Private m_TransRemark As String

#End Region

#Region " Properties "

    Public Property PolicyId() As Integer
      Get
        Return Me.m_PolicyId
      End Get
      Set(ByVal value As Integer)
        Me.m_PolicyId = value
      End Set
    End Property

    Public Property TransTypeId() As Integer
      Get
        Return Me.m_TransTypeId
      End Get
      Set(ByVal value As Integer)
        Me.m_TransTypeId = value
      End Set
    End Property

    Public Property TransReasonId() As Integer
      Get
        Return Me.m_TransReasonId
      End Get
      Set(ByVal value As Integer)
        Me.m_TransReasonId = value
      End Set
    End Property

    Public Property TransRemark() As String
      Get
        Return Me.m_TransRemark
      End Get
      Set(ByVal value As String)
        Me.m_TransRemark = value
      End Set
    End Property

#End Region

#Region " Serialization "

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Blank or whitespace text becomes Nothing so EmitDefaultValue False drops it from the
      ' message; for example "  " is not sent at all.
      If String.IsNullOrWhiteSpace(Me.m_TransRemark) Then
        Me.m_TransRemark = Nothing
      End If
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' Runs after writing and restores String.Empty, so the sender never keeps Nothing;
      ' whitespace-only text comes back as an empty string.
      If Me.m_TransRemark Is Nothing Then
        Me.m_TransRemark = String.Empty
      End If
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' A remark missing from the message deserializes as Nothing; this makes it String.Empty.
      If Me.m_TransRemark Is Nothing Then
        Me.m_TransRemark = String.Empty
      End If
    End Sub

#End Region

	End Class

End Namespace
