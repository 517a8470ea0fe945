' Response side of LoadWebTab. ResponseData returns a single WebTab, registered as a known type
' for the serializer, and Response wraps it through ResponseBase. The serialization callbacks have
' empty bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

Namespace DiamondComposerService.LoadWebTab

  <DataContract()>
  <KnownType(GetType(WebTab))>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region "Data Members"

    <DataMember(Name:="WebTab", EmitDefaultValue:=False)> Private m_WebTab As WebTab

#End Region


#Region "Class Properties"

    Public Property WebTab As WebTab
      Get
        ' Unlike the LoadWebControl response, this getter does not create an object. A response
        ' without a WebTab element yields Nothing.
        Return m_WebTab
      End Get
      Set(WebTab As WebTab)
        m_WebTab = WebTab
      End Set
    End Property

#End Region


#Region "Serializing"

    ''' <summary>
    ''' The serializer calls these hooks before and after writing and after reading; with empty
    ''' bodies they change nothing.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub

#End Region

  End Class

  <MessageContract(WrapperName:="LoadWebTab.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)


  End Class

End Namespace
