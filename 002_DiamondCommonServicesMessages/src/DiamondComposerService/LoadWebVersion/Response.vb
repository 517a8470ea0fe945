' Response side of LoadWebVersion. ResponseData returns a single WebVersion, registered as a known
' type, and Response wraps it through ResponseBase. The serialization callbacks have empty bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.CodeTable
Imports Diamond.Common.Objects.Web

Namespace DiamondComposerService.LoadWebVersion
  <DataContract()>
  <KnownType(GetType(WebVersion))>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region "Data Members"
    <DataMember(Name:="WebVersion", EmitDefaultValue:=False)> Private m_WebVersion As WebVersion
#End Region


#Region "Class Properties"

    Public Property WebVersion As WebVersion
      Get
        ' No object is created on read. A Nothing field is omitted when serialized, and the
        ' receiver's getter then returns Nothing.
        Return m_WebVersion
      End Get
      Set(value As WebVersion)
        m_WebVersion = value
      End Set
    End Property

#End Region


#Region "Serializing"

    ''' <summary>
    ''' DataContractSerializer runs these hooks before and after writing and after reading. With
    ''' empty bodies they leave the WebVersion reference as it is.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub

#End Region

  End Class

  <MessageContract(WrapperName:="LoadWebVersion.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
