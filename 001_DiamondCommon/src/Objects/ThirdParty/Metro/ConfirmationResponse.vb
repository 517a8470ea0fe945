' Holds a confirmation result: an ID, a confirmation text, a count and a failure reason, all under
' one data contract namespace. Every member sets EmitDefaultValue to False. The three
' serialization callbacks therefore work around each write: blank strings become Nothing so they
' are left out of the output, and afterwards they are put back as empty strings. After a read, any
' string that was missing is turned into an empty one.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
  <DataContract([Namespace]:="http://www.metroreporting.com", Name:="ConfirmationResponse"), Serializable>
  Public Class ConfirmationResponse

#Region "Declarations"

    <DataMember(Name:="ConfirmID", EmitDefaultValue:=False)>
    Private m_ConfirmID As String = String.Empty

    <DataMember(Name:="Confirmation", EmitDefaultValue:=False)>
    Private m_Confirmation As String = String.Empty

    ''' <summary>
    ''' ConfirmCount has no callback handling, and a value of 0 is Integer's default, so a zero
    ''' count is left out of the output.
    ''' </summary>
    <DataMember(Name:="ConfirmCount", EmitDefaultValue:=False)>
    Private m_ConfirmCount As Integer

    <DataMember(Name:="Failed_Reason", EmitDefaultValue:=False)>
    Private m_Failed_Reason As String = String.Empty

#End Region

#Region "Properties"

    Property ConfirmID As String
      Get
        Return m_ConfirmID
      End Get
      Set(ByVal value As String)
        Me.m_ConfirmID = value
      End Set
    End Property
    Property Confirmation As String
      Get
        Return m_Confirmation
      End Get
      Set(ByVal value As String)
        Me.m_Confirmation = value
      End Set
    End Property
    Property ConfirmCount As Integer
      Get
        Return m_ConfirmCount

      End Get
      Set(ByVal value As Integer)
        Me.m_ConfirmCount = value
      End Set
    End Property
    Property Failed_Reason As String
      Get
        Return m_Failed_Reason
      End Get
      Set(ByVal value As String)
        Me.m_Failed_Reason = value
      End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Whitespace-only text counts as blank too. A ConfirmID of "  " is set to Nothing here and
    ''' omitted, then comes back from OnSerializedMethod as an empty string rather than the original
    ''' spaces.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      '  A User defined method that is executed before the object is serialized.
      If String.IsNullOrWhiteSpace(Me.m_ConfirmID) Then Me.m_ConfirmID = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Confirmation) Then Me.m_Confirmation = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Failed_Reason) Then Me.m_Failed_Reason = Nothing

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      '  A User defined method that is executed after the object is serialized.
      If Me.m_ConfirmID Is Nothing Then Me.m_ConfirmID = String.Empty
      If Me.m_Confirmation Is Nothing Then Me.m_Confirmation = String.Empty
      If Me.m_Failed_Reason Is Nothing Then Me.m_Failed_Reason = String.Empty
    End Sub

    ''' <summary>
    ''' Deserialization fills fields without running the field initializers, so a string absent from
    ''' the input arrives as Nothing. This restores the empty-string value a newly constructed
    ''' object would have.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' A user defined method that is executed when the object is deserialized. 
      If Me.m_ConfirmID Is Nothing Then Me.m_ConfirmID = String.Empty
      If Me.m_Confirmation Is Nothing Then Me.m_Confirmation = String.Empty
      If Me.m_Failed_Reason Is Nothing Then Me.m_Failed_Reason = String.Empty
    End Sub

#End Region

  End Class

End Namespace
