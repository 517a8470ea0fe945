' Defines the request body for loading an XSL map from an import file name. The name is normalized
' around serialization, so a blank name is omitted from the message and read back as String.Empty.
Imports System.ServiceModel


Namespace ProcessService.LoadXSLMapFromFile

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <System.Runtime.Serialization.DataMemberAttribute(Name:="ImportFileName", EmitDefaultValue:=False)>
    Private m_ImportFileName As String

    ''' <summary>
    ''' The constructor leaves ImportFileName as Nothing. A new request returns Nothing until the
    ''' property is set or the object has been serialized or deserialized.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property ImportFileName As String
      Get
        Return Me.m_ImportFileName
      End Get
      Set(value As String)
        Me.m_ImportFileName = value
      End Set
    End Property

#Region "OnSerialize Events"

    <System.Runtime.Serialization.OnSerializingAttribute()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' A whitespace-only name becomes Nothing so EmitDefaultValue False drops it.
      If String.IsNullOrWhiteSpace(m_ImportFileName) Then m_ImportFileName = Nothing
    End Sub

    <System.Runtime.Serialization.OnSerializedAttribute()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' After sending, a name of "  " on the sender's object reads as "".
      If m_ImportFileName Is Nothing Then m_ImportFileName = String.Empty
    End Sub

    <System.Runtime.Serialization.OnDeserializedAttribute()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' An omitted name arrives as Nothing and is replaced with String.Empty here.
      If m_ImportFileName Is Nothing Then m_ImportFileName = String.Empty
    End Sub

#End Region


  End Class

End Namespace
