' Defines the WCF messages for loading DHI transmissions for a policy. The request holds the
' policy id and two options that start as True, and the response returns a collection of
' DHITransmission objects.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.LoadDHITransmissions

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    ''' <summary>
    ''' EmitDefaultValue:=True writes this flag even when it is False. The deserializer skips the =
    ''' True initializer, so a message lacking the element would give False rather than True.
    ''' Writing it explicitly carries the sender's actual value; the flag below works the same way.
    ''' </summary>
    <DataMember(Name:="LoadChildTables", EmitDefaultValue:=True)>
    Private m_LoadChildTables As Boolean = True

    <DataMember(Name:="DecryptDecompressDataWebserviceReceived", EmitDefaultValue:=True)>
    Private m_DecryptDecompressDataWebserviceReceived As Boolean = True

    Public Property PolicyId() As Integer
      Get
        Return m_PolicyId
      End Get
      Set(ByVal value As Integer)
        m_PolicyId = value
      End Set
    End Property

    Public Property LoadChildTables() As Boolean
      Get
        Return m_LoadChildTables
      End Get
      Set(ByVal value As Boolean)
        m_LoadChildTables = value
      End Set
    End Property

    Public Property DecryptDecompressDataWebserviceReceived() As Boolean
      Get
        Return m_DecryptDecompressDataWebserviceReceived
      End Get
      Set(ByVal value As Boolean)
        m_DecryptDecompressDataWebserviceReceived = value
      End Set
    End Property

  End Class

  <DataContract()>
  <KnownType(GetType(Objects.ThirdParty.DHITransmission))>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' The wire name is singular (DHITransmission) while the property is plural, and the other side
    ''' must use the element name given here.
    ''' </summary>
    <DataMember(Name:="DHITransmission", EmitDefaultValue:=False)>
    Private m_DHITransmissions As Objects.InsCollection(Of Objects.ThirdParty.DHITransmission)

    ''' <summary>
    ''' Returns Nothing when the element was absent or never set, because there is no lazy creation.
    ''' </summary>
    Public Property DHITransmissions() As Objects.InsCollection(Of Objects.ThirdParty.DHITransmission)
      Get
        Return m_DHITransmissions
      End Get
      Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.DHITransmission))
        m_DHITransmissions = value
      End Set
    End Property

    ''' <summary>
    ''' These callbacks are empty, so no member is adjusted around serialization.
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

  <MessageContract(WrapperName:="LoadDHITransmissions.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadDHITransmissions.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
