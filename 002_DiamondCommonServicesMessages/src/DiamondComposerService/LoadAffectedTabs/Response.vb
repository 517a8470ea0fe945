' Response side of LoadAffectedTabs. ResponseData returns the tab listing as a DataTable, and
' Response wraps it through ResponseBase. The class declares serialization callback methods with
' empty bodies, and it registers WebControl as a known type.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Web
Imports System.Data

Namespace DiamondComposerService.LoadAffectedTabs

  <DataContractAttribute()>
  <KnownType(GetType(WebControl))>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region "Data Members"
    ''' <summary>
    ''' A Nothing table is not written, and the getter does not create one, so callers must check
    ''' for Nothing after deserialization.
    ''' </summary>
    <DataMember(Name:="TabListing", EmitDefaultValue:=False)> Private m_TabListing As DataTable
#End Region


#Region "Class Properties"

    Public Property TabListing As DataTable
      Get
        Return m_TabListing
      End Get
      Set(value As DataTable)
        m_TabListing = value
      End Set
    End Property

#End Region


#Region "Serializing"

    ''' <summary>
    ''' DataContractSerializer calls these three hooks before writing, after writing and after
    ''' reading. With empty bodies they leave the object unchanged at each stage.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub

#End Region

  End Class

  <MessageContract(WrapperName:="LoadAffectedTabs.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadAffectedTabs.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
