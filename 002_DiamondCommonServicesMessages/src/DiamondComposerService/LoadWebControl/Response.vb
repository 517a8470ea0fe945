' Response side of LoadWebControl. ResponseData returns a single WebControl, created empty on
' first read if none is held, and Response wraps it through ResponseBase. The serialization
' callbacks have empty bodies.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web
Imports System.ServiceModel

Namespace DiamondComposerService.LoadWebControl
  <DataContract()>
  <KnownType(GetType(WebControl))>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region "Data Members"
    <DataMember(Name:="WebControl", EmitDefaultValue:=False)> Private m_WebControl As WebControl
#End Region


#Region "Class Properties"

    Public Property WebControl As WebControl
      Get
        ' Reading the property stores a new WebControl when the field is Nothing. A read before
        ' serialization therefore makes the serializer write an empty control instead of omitting
        ' it.
        If m_WebControl Is Nothing Then
          m_WebControl = New WebControl
        End If
        Return m_WebControl
      End Get
      Set(value As WebControl)
        m_WebControl = value
      End Set
    End Property

#End Region


#Region "Serializing"

    ''' <summary>
    ''' The serializer invokes these hooks around writing and after reading; the empty bodies leave
    ''' the object unchanged.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub

#End Region

  End Class

  <MessageContract(WrapperName:="LoadWebControl.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
