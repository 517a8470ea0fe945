' Request payload carrying a check number and a status id; its serialization callbacks send a
' blank check number as absent and leave it as an empty string, not Nothing, on both sides once
' serialization ends.
Imports System.Runtime.Serialization

Namespace SupportService.CheckStatusReset
    ''' <summary>
    ''' The request object used for CheckStatusReset.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region " Fields "

        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> _
        Private m_CheckNumber As String

    <DataMember(Name:="TransReasonId", EmitDefaultValue:=False)> _
        Private m_StatusId As Integer

#End Region

#Region " Properties "

    Public Property CheckNumber() As String
      Get
        Return Me.m_CheckNumber
      End Get
      Set(ByVal value As String)
        Me.m_CheckNumber = value
      End Set
    End Property

    Public Property StatusId() As Integer
      Get
        Return Me.m_StatusId
      End Get
      Set(ByVal value As Integer)
        Me.m_StatusId = value
      End Set
    End Property

#End Region

#Region " Serialization "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace or empty check numbers become Nothing so EmitDefaultValue False leaves
            ' them out; " " is dropped from the message.
            If String.IsNullOrWhiteSpace(Me.m_CheckNumber) Then
                Me.m_CheckNumber = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty on the sender once writing is done.
            If Me.m_CheckNumber Is Nothing Then
                Me.m_CheckNumber = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A check number absent from the message arrives as Nothing and becomes String.Empty
            ' here.
            If Me.m_CheckNumber Is Nothing Then
                Me.m_CheckNumber = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
