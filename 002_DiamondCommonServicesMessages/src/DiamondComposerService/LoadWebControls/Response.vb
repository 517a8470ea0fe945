' Response side of LoadWebControls. ResponseData returns a collection of WebControl objects and
' creates an empty collection on first read, and Response wraps it through ResponseBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

Namespace DiamondComposerService.LoadWebControls

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region "Data Members"
    <DataMember(Name:="WebControls", EmitDefaultValue:=False)> Private m_WebControls As InsCollection(Of WebControl)
#End Region


#Region "Class Properties"

    Public Property WebControls As InsCollection(Of WebControl)
      Get
        ' Callers never receive Nothing. A read before serialization stores the empty collection,
        ' which is then written rather than omitted.
        If m_WebControls Is Nothing Then
          m_WebControls = New InsCollection(Of WebControl)
        End If
        Return m_WebControls
      End Get
      Set(value As InsCollection(Of WebControl))
        m_WebControls = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="LoadWebControls.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
