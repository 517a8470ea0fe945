' Defines the WCF messages for loading a sold-to agency list. The request sends the current agency
' id, and the response returns a collection of Agency objects.
Namespace AdministrationService.LoadSoldToAgencyList
  
  <System.Runtime.Serialization.DataContractAttribute()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' An id of 0 is left out of the message and read back as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CurrentAgencyId", EmitDefaultValue:=False)> _
    Private m_CurrentAgencyId As System.Int32
    Public Property CurrentAgencyId() As System.Int32
      Get
        Return m_CurrentAgencyId
      End Get
      Set(value As System.Int32)
        m_CurrentAgencyId = value
      End Set
    End Property
  End Class
  
  <System.Runtime.Serialization.DataContractAttribute(), _
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Policy.Agency.Agency))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    <System.Runtime.Serialization.DataMemberAttribute(Name:="Agencies", EmitDefaultValue:=False)> _
    Private m_Agencies As New Common.Objects.InsCollection(Of Common.Objects.Policy.Agency.Agency)
  ''' <summary>
  ''' The property is read-only, so callers fill the returned collection instead of replacing it.
  ''' The getter recreates the list if deserialization left the field Nothing, because field
  ''' initializers do not run then.
  ''' </summary>
  Public ReadOnly Property Agencies() As Common.Objects.InsCollection(Of Common.Objects.Policy.Agency.Agency)
      Get
        If m_Agencies Is Nothing Then
          m_Agencies = New Common.Objects.InsCollection(Of Common.Objects.Policy.Agency.Agency)
        End If
        Return m_Agencies
      End Get
    End Property
  End Class

  <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadSoldToAgencyList.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadSoldToAgencyList.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
End Namespace
