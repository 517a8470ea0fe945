Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
  <DataContract([Namespace]:="http://www.metroreporting.com", Name:="InquiryConfirmation"), Serializable>
  Public Class InquiryConfirmation

#Region "Declarations"

    <DataMember(Name:="ConfirmID", EmitDefaultValue:=False)>
    Private m_ConfirmID As String = String.Empty

    ''' <summary>
    ''' Zero is the Integer default, so a count of 0 is left out of the message, and a missing count
    ''' reads back as 0.
    ''' </summary>
    <DataMember(Name:="Count_Received", EmitDefaultValue:=False)>
    Private m_Count_Received As Integer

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

    Property Count_Received As Integer
      Get
        Return m_Count_Received
      End Get
      Set(ByVal value As Integer)
        Me.m_Count_Received = value
      End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' A blank ConfirmID becomes Nothing so it is omitted. Whitespace-only text returns as empty
    ''' text afterwards.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      '  A User defined method that is executed before the object is serialized.
      If String.IsNullOrWhiteSpace(Me.m_ConfirmID) Then Me.m_ConfirmID = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      '  A User defined method that is executed after the object is serialized.
      If Me.m_ConfirmID Is Nothing Then Me.m_ConfirmID = String.Empty
    End Sub

    ''' <summary>
    ''' An omitted ConfirmID arrives as Nothing because initializers do not run.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' A user defined method that is executed when the object is deserialized. 
      If Me.m_ConfirmID Is Nothing Then Me.m_ConfirmID = String.Empty
    End Sub

#End Region

  End Class
End Namespace
