' Small serializable holders: a parent reference made of a number and a field name, a number-only
' variant, and a question with a Boolean answer. ParentData and ParentNum are plain classes whose
' setters assign fields directly, while Question derives from InsObject and writes through its
' SetFieldValue. The classes with text use the same hooks as the modifier objects: blank text is
' dropped before writing and restored to String.Empty afterwards.
Namespace Objects
   <Serializable()>
   <Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
   Public Class ParentData

      ''' <summary>
      ''' The fields are private but still serialized, because DataMember on a field works whatever
      ''' its access level. The wire names ParentNum and ParentFieldName differ from the field
      ''' names.
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="ParentNum", EmitDefaultValue:=False)> Private m_Parent_Num As Integer
      <Runtime.Serialization.DataMember(Name:="ParentFieldName", EmitDefaultValue:=False)> Private m_Parent_FieldName As String = String.Empty

      Public Sub New()
      End Sub

      ''' <summary>
      ''' parentFieldName is not checked, so Nothing is accepted. The serialization hooks later turn
      ''' it into String.Empty.
      ''' </summary>
      Public Sub New(parentNum As Integer, parentFieldName As String)
         m_Parent_Num = parentNum
         m_Parent_FieldName = parentFieldName
      End Sub

      Public Property ParentNum As Integer
         Get
            Return m_Parent_Num
         End Get
         Set(value As Integer)
            m_Parent_Num = value
         End Set
      End Property

      Public Property ParentFieldName As String
         Get
            Return m_Parent_FieldName
         End Get
         Set(value As String)
            m_Parent_FieldName = value
         End Set
      End Property

      <Runtime.Serialization.OnSerializing()>
      Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If String.IsNullOrWhiteSpace(m_Parent_FieldName) Then m_Parent_FieldName = Nothing
      End Sub
      <Runtime.Serialization.OnSerialized()>
      Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Parent_FieldName Is Nothing Then m_Parent_FieldName = String.Empty
      End Sub
      ''' <summary>
      ''' The data contract serializer runs no field initializer when it creates the object, so
      ''' without this a name missing from the input would stay Nothing.
      ''' </summary>
      <Runtime.Serialization.OnDeserialized()>
      Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Parent_FieldName Is Nothing Then m_Parent_FieldName = String.Empty
      End Sub
   End Class

   <Serializable()>
   <Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
   Public Class ParentNum

      ''' <summary>
      ''' A ParentNum of 0 is omitted when written and reads back as 0.
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="ParentNum", EmitDefaultValue:=False)> Private m_Parent_Num As Integer

      Public Sub New()
      End Sub

      Public Property ParentNum As Integer
         Get
            Return m_Parent_Num
         End Get
         Set(value As Integer)
            m_Parent_Num = value
         End Set
      End Property
   End Class

   ''' <summary>
   ''' DebuggerStepThrough makes the debugger step over this class's members rather than into them.
   ''' </summary>
   <Serializable()>
   <System.Diagnostics.DebuggerStepThrough()>
   Public Class Question
      Inherits InsObject

      <Runtime.Serialization.DataMember(Name:="Question", EmitDefaultValue:=False)> Protected m_Question As String = String.Empty
      <Runtime.Serialization.DataMember(Name:="Answer", EmitDefaultValue:=False)> Protected m_Answer As Boolean

      Public Property Question As String
         Get
            Return m_Question
         End Get
         Set(ByVal value As String)
            ' Writes use MyBase.SetFieldValue with the property name, as the modifier classes do
            ' through Me.
            MyBase.SetFieldValue(Of String)(m_Question, value, "Question", True)
         End Set
      End Property

      Public Property Answer As Boolean
         Get
            Return m_Answer
         End Get
         Set(ByVal value As Boolean)
            MyBase.SetFieldValue(Of Boolean)(m_Answer, value, "Answer", True)
         End Set
      End Property

      ''' <summary>
      ''' A whitespace-only question is written as absent, and after writing it reads back as an
      ''' empty string.
      ''' </summary>
      <Runtime.Serialization.OnSerializing()>
      Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If String.IsNullOrWhiteSpace(m_Question) Then m_Question = Nothing
      End Sub
      <Runtime.Serialization.OnSerialized()>
      Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Question Is Nothing Then m_Question = String.Empty
      End Sub
      <Runtime.Serialization.OnDeserialized()>
      Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Question Is Nothing Then m_Question = String.Empty
      End Sub
   End Class

End Namespace
