' Request data for LoadAffectedTabs, naming a target product type version and a web control by id
' and number. Only RequestData is declared here; its fields serialize with
' EmitDefaultValue:=False.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services

Namespace DiamondComposerService.LoadAffectedTabs
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region "Data Members"

    ''' <summary>
    ''' The initial value is -1, which differs from the Integer default, so a fresh request sends
    ''' -1. Setting it to 0 drops the member entirely, and DataContractSerializer does not run field
    ''' initializers on the receiving side, so the receiver reads 0, not -1.
    ''' </summary>
    <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> Private m_TargetProductTypeVersionId As Integer = -1
    ''' <summary>
    ''' WebControlId and WebControlNum start at 0 and are therefore omitted unless given a nonzero
    ''' value.
    ''' </summary>
    <DataMember(Name:="WebControlId", EmitDefaultValue:=False)> Private m_WebControlId As Integer
    <DataMember(Name:="WebControlNum", EmitDefaultValue:=False)> Private m_WebControlNum As Integer

#End Region


#Region "Class Properties"

    Public Property TargetProductTypeVersionId As Integer
      Get
        Return m_TargetProductTypeVersionId
      End Get
      Set(value As Integer)
        m_TargetProductTypeVersionId = value
      End Set
    End Property

    Public Property WebControlId As Integer
      Get
        Return m_WebControlId
      End Get
      Set(value As Integer)
        m_WebControlId = value
      End Set
    End Property

    Public Property WebControlNum As Integer
      Get
        Return m_WebControlNum
      End Get
      Set(value As Integer)
        m_WebControlNum = value
      End Set
    End Property


#End Region

  End Class
End Namespace
