' Holds one reason attached to an underwriting exception: its own number, the number of the owning
' exception, a manual review reason number, a description, a code and a reason type. Unlike
' UnderwritingException it has no DataTable or DataField attributes, so it is mapped only for
' serialization, and it appears in this document as the item type of
' UnderwritingException.Reasons.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy
  <Serializable()> _
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class UnderwritingExceptionReason
    Inherits InsObject

    <DataMember(Name:="UnderwritingExceptionReasonNum", EmitDefaultValue:=False)> _
    Private m_UnderwritingExceptionReasonNum As IdValue

    <DataMember(Name:="UnderwritingExceptionNum", EmitDefaultValue:=False)> _
    Private m_UnderwritingExceptionNum As IdValue

    <DataMember(Name:="ManualReviewReasonNum", EmitDefaultValue:=False)> _
    Private m_ManualReviewReason_num As IdValue

    ''' <summary>
    ''' No initializer, so Description and Code read as Nothing on a new instance until they are
    ''' set, deserialized or serialized; the callbacks below turn Nothing into String.Empty.
    ''' </summary>
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String

    <DataMember(Name:="Code", EmitDefaultValue:=False)> _
    Protected m_Code As String

    <DataMember(Name:="ReasonType", EmitDefaultValue:=False)> _
    Protected m_ReasonType As Integer

    Public Sub New()
    End Sub

#Region "Properties"
    Public Property UnderwritingExceptionReasonNum() As IdValue
      Get
        ' Each IdValue getter creates an empty IdValue on first read, so none of the three numbers
        ' returns Nothing.
        If m_UnderwritingExceptionReasonNum Is Nothing Then
          m_UnderwritingExceptionReasonNum = New IdValue
        End If
        Return m_UnderwritingExceptionReasonNum
      End Get
      Set(ByVal Value As IdValue)
        Me.SetFieldValue(Of IdValue)(m_UnderwritingExceptionReasonNum, Value, "UnderwritingExceptionReasonNum", True)
      End Set
    End Property

    Public Property UnderwritingExceptionNum() As IdValue
      Get
        If m_UnderwritingExceptionNum Is Nothing Then
          m_UnderwritingExceptionNum = New IdValue
        End If
        Return m_UnderwritingExceptionNum
      End Get
      Set(ByVal Value As IdValue)
        Me.SetFieldValue(Of IdValue)(m_UnderwritingExceptionNum, Value, "UnderwritingExceptionNum", True)
      End Set
    End Property

    Public Property ManualReviewReasonNum() As IdValue
      Get
        ' The field is named m_ManualReviewReason_num, while its DataMember name and the name
        ' passed to SetFieldValue are ManualReviewReasonNum, following the property rather than
        ' the field.
        If m_ManualReviewReason_num Is Nothing Then
          m_ManualReviewReason_num = New IdValue
        End If
        Return m_ManualReviewReason_num
      End Get
      Set(ByVal Value As IdValue)
        Me.SetFieldValue(Of IdValue)(m_ManualReviewReason_num, Value, "ManualReviewReasonNum", True)
      End Set
    End Property

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Of String)(m_Description, Value, "Description", True)
      End Set
    End Property

    Public Property Code() As String
      Get
        Return m_Code
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Of String)(m_Code, Value, "Code", True)
      End Set
    End Property

    Public Property ReasonType() As Integer
      Get
        Return m_ReasonType
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_ReasonType, Value, "ReasonType", True)
      End Set
    End Property

#End Region
#Region "Method"
#Region "Callbacks"
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
      ' Blank or whitespace-only Description and Code become Nothing so EmitDefaultValue False
      ' omits them from the output.
      If String.IsNullOrWhiteSpace(m_Description) Then
        m_Description = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_Code) Then
        m_Code = Nothing
      End If

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
      ' Restores String.Empty after writing; a field that was Nothing before serialization, as on
      ' a fresh instance, also comes out as String.Empty, so serializing changes what the getter
      ' returns from Nothing to String.Empty.
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If

      If m_Code Is Nothing Then
        m_Code = String.Empty
      End If

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
      ' Members missing from the input stay Nothing after deserialization, so they are set to
      ' String.Empty here.
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If

      If m_Code Is Nothing Then
        m_Code = String.Empty
      End If

    End Sub

#End Region

#End Region
  End Class
End Namespace
