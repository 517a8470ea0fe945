' Carries a description, form category type, attachment description, attachment type and file name
' as a data-contract object with no DataTable mapping. Every setter writes through SetFieldValue
' with propertySetsIsChanged:=True. Of the three strings, the serializer callbacks normalise only
' Description: it is dropped when blank before writing, and reset to an empty string after writing
' and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Printing

#Region " InsObject "

  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class AttachPrintToPolicyAtSubmit
    Inherits InsObject

#Region " Class Implementation "

    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String

    <DataMember(Name:="FormCategoryTypeId", EmitDefaultValue:=False)>
    Protected m_FormCategoryTypeId As Int32

    ''' <summary>
    ''' AttachmentDescription and FileName are not touched by the callbacks. An empty string is
    ''' written as an empty element, while Nothing is omitted and stays Nothing after reading.
    ''' </summary>
    <DataMember(Name:="AttachmentDescription", EmitDefaultValue:=False)>
    Protected m_AttachmentDescription As String

    <DataMember(Name:="AttachmentTypeId", EmitDefaultValue:=False)>
    Protected m_AttachmentTypeId As Int32

    <DataMember(Name:="FileName", EmitDefaultValue:=False)>
    Protected m_FileName As String

#End Region

#Region " Object Model "

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_Description, value, "Description", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property FormCategoryTypeId() As Int32
      Get
        Return m_FormCategoryTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_FormCategoryTypeId, value, "FormCategoryTypeId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property AttachmentDescription() As String
      Get
        Return m_AttachmentDescription
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_AttachmentDescription, value, "AttachmentDescription", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property AttachmentTypeId() As Int32
      Get
        Return m_AttachmentTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_AttachmentTypeId, value, "AttachmentTypeId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property FileName() As String
      Get
        Return m_FileName
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_FileName, value, "FileName", propertySetsIsChanged:=True)
      End Set
    End Property

#Region " DataContractSerializer Events "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      ' A Description of "", "  " or Nothing is set to Nothing so that EmitDefaultValue:=False
      ' leaves it out.
      If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Restores "" after the write, so whitespace-only text is not recovered.
      If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' An absent Description arrives as Nothing and becomes "".
      If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

#End Region

#End Region

  End Class

#End Region

End Namespace
