' Response side of LoadWebWorkflow. ResponseData returns a single WebWorkflow, registered as a
' known type, and Response wraps it through ResponseBase. The serialization callbacks have empty
' bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

Namespace DiamondComposerService.LoadWebWorkflow
  <DataContract()>
  <KnownType(GetType(WebWorkflow))>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region "Data Members"

    <DataMember(Name:="WebWorkflow", EmitDefaultValue:=False)> Private m_WebWorkflow As WebWorkflow

#End Region


#Region "Class Properties"

    Public Property WebWorkflow As WebWorkflow
      Get
        ' The getter returns the field directly, so callers receive Nothing when the response
        ' carried no WebWorkflow element.
        Return m_WebWorkflow
      End Get
      Set(WebWorkflow As WebWorkflow)
        m_WebWorkflow = WebWorkflow
      End Set
    End Property


#End Region


#Region "Serializing"

    ''' <summary>
    ''' The serializer calls these three hooks at the matching stages; their empty bodies make no
    ''' change to the workflow held here.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub

#End Region

  End Class

  <MessageContract(WrapperName:="LoadWebWorkflow.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)


  End Class

End Namespace
