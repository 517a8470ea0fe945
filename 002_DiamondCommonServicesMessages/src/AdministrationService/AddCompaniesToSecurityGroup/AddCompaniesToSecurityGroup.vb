' Defines the WCF message contracts for adding companies to a security group. The caller fills
' RequestData with a group id and a company collection and wraps it in Request. The reply is a
' Success flag in ResponseData, wrapped in Response. The DataMember attributes sit on the private
' fields, so the serializer reads and writes those fields and the property accessors do not run
' during serialization.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.StaticDataManager.Objects.SystemData
  
Namespace AdministrationService.AddCompaniesToSecurityGroup

  <DataContract(), _
   KnownType(GetType(AuthorityTemplate))> _
  Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
      ' Initializations
    End Sub

    ''' <summary>
    ''' EmitDefaultValue is off, so an id of 0 is left out of the message and the receiver sees 0
    ''' again. An unset id and an id of 0 look the same.
    ''' </summary>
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

    <DataMember(Name:="Companies", EmitDefaultValue:=False)> _
    Private m_Companies As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)
    Public Property Companies() As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)
      Get
        ' Creates an empty collection on first read, so callers can add items without a null
        ' check. Once this getter has run, an empty collection is sent rather than being left out.
        If Me.m_Companies Is Nothing Then m_Companies = New InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)()
        Return Me.m_Companies
      End Get
      Set(ByVal value As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company))
        m_Companies = value
      End Set
    End Property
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

  <DataContract()> _
public Class ResponseData
      Inherits ResponseDataBase

      <DataMember(Name:="Success", _
                  EmitDefaultValue:=False)> _
      Private m_Success As Boolean
      Public Property Success() As Boolean
        Get
          Return m_Success
        End Get
        Set(ByVal value As Boolean)
          m_Success = value
        End Set
      End Property

  End Class

  <MessageContract(WrapperName:="AddCompaniesToSecurityGroup.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="AddCompaniesToSecurityGroup.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
