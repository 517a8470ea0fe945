' Defines the WCF messages for loading the companies linked to a security group. The request sends
' only the group id, and the response returns the companies with a Success flag. Response data is
' written from its private fields, and the Companies getter always hands reading code a non-null
' collection.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Namespace AdministrationService.LoadCompaniesInSecurityGroup

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
      ' Initializations
    End Sub

    <DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)> _
    Private m_SecurityGroupId As Integer
    Public Property SecurityGroupId() As Integer
      Get
        Return m_SecurityGroupId
      End Get
      Set(ByVal value As Integer)
        m_SecurityGroupId = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Registers Company as a known type, so the serializer accepts Company instances inside the
  ''' Companies collection.
  ''' </summary>
  <DataContract(), _
   KnownType(GetType(Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Companies", EmitDefaultValue:=False)> _
    Private m_Companies As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)
    Public Property Companies() As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)
      Get
        ' If the response carried no Companies element, the field is Nothing after
        ' deserialization. This line then supplies an empty collection, so a loop over the result
        ' runs zero times instead of failing.
        If Me.m_Companies Is Nothing Then m_Companies = New InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)()
        Return Me.m_Companies
      End Get
      Set(ByVal value As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company))
        m_Companies = value
      End Set
    End Property

    <DataMember(Name:="Success", EmitDefaultValue:=False)> _
    Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property
    ''' <summary>
    ''' These hooks run around serialization and after deserialization. Their bodies are empty, so
    ''' the data goes over the wire exactly as set.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
  End Class

  <MessageContract(WrapperName:="LoadCompaniesInSecurityGroup.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class
  <MessageContract(WrapperName:="LoadCompaniesInSecurityGroup.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
End Namespace
