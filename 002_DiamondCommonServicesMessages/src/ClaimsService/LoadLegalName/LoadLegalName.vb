' Defines the messages that look up a payee by legal name. The request carries person or
' commercial search names, a tax number and a name-address source, and the response returns one
' Payee. Only the tax number has serialization hooks: a blank value becomes Nothing just before
' writing so it is omitted, then becomes String.Empty right after writing and after reading. The
' other search strings have no hooks, so they stay Nothing when absent from the wire.
Imports Diamond.Common.Objects.Claims.Payee
Imports Enums = Diamond.Common.Enums

Namespace ClaimsService.LoadLegalName

  <System.Runtime.Serialization.DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    'SearchFirstName
    <System.Runtime.Serialization.DataMember(Name:="SearchFirstName", EmitDefaultValue:=False)> _
    Private m_SearchFirstName As String

    ''' <summary>
    ''' Each search string is omitted when Nothing, but an empty string is still sent, because only
    ''' Nothing is the default value for String.
    ''' </summary>
    Public Property SearchFirstName() As String
      Get
        Return m_SearchFirstName
      End Get
      Set(ByVal value As String)
        m_SearchFirstName = value
      End Set
    End Property

    'SearchLastName
    <System.Runtime.Serialization.DataMember(Name:="SearchLastName", EmitDefaultValue:=False)> _
    Private m_SearchLastName As String

    Public Property SearchLastName() As String
      Get
        Return m_SearchLastName
      End Get
      Set(ByVal value As String)
        m_SearchLastName = value
      End Set
    End Property

    'SearchCommercialName1
    <System.Runtime.Serialization.DataMember(Name:="SearchCommercialName1", EmitDefaultValue:=False)> _
    Private m_SearchCommercialName1 As String

    Public Property SearchCommercialName1() As String
      Get
        Return m_SearchCommercialName1
      End Get
      Set(ByVal value As String)
        m_SearchCommercialName1 = value
      End Set
    End Property

    'SearchCommercialName2
    <System.Runtime.Serialization.DataMember(Name:="SearchCommercialName2", EmitDefaultValue:=False)> _
    Private m_SearchCommercialName2 As String

    Public Property SearchCommercialName2() As String
      Get
        Return m_SearchCommercialName2
      End Get
      Set(ByVal value As String)
        m_SearchCommercialName2 = value
      End Set
    End Property

    'TaxNumber
    <System.Runtime.Serialization.DataMember(Name:="TaxNum", EmitDefaultValue:=False)> _
    Private m_TaxNum As String

    Public Property TaxNum() As String
      Get
        Return m_TaxNum
      End Get
      Set(ByVal value As String)
        m_TaxNum = value
      End Set
    End Property

    'NameAddressSourceId
    <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
Private m_NameAddressSourceId As Enums.NameAddressSource

    Public Property NameAddressSourceId() As Enums.NameAddressSource
      Get
        Return m_NameAddressSourceId
      End Get
      Set(ByVal value As Enums.NameAddressSource)
        m_NameAddressSourceId = value
      End Set
    End Property

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' An empty or whitespace-only TaxNum becomes Nothing so it is left out; for example, "  " is
      ' sent as no TaxNum element.
      If String.IsNullOrWhiteSpace(m_TaxNum) Then
        m_TaxNum = Nothing
      End If
    End Sub

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' After writing, Nothing is replaced with String.Empty, so a sender's blank tax number ends
      ' up as "" rather than its original spaces.
      If m_TaxNum Is Nothing Then
        m_TaxNum = String.Empty
      End If
    End Sub

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' A request without TaxNum arrives with Nothing here, and this turns it into String.Empty
      ' for the service code.
      If m_TaxNum Is Nothing Then
        m_TaxNum = String.Empty
      End If
    End Sub

  End Class

  <System.Runtime.Serialization.DataContract()> _
  <System.Runtime.Serialization.KnownType(GetType(Payee))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    'Payee
    <System.Runtime.Serialization.DataMember(Name:="Payee", EmitDefaultValue:=False)> _
    Private m_Payee As Payee

    Public Property Payee() As Payee
      Get
        ' The serializer reads m_Payee, so a Payee that was never touched is omitted. The lazy New
        ' in this getter creates an empty Payee the moment code reads it, and that empty Payee is
        ' then sent.
        If m_Payee Is Nothing Then
          m_Payee = New Payee
        End If
        Return m_Payee
      End Get
      Set(ByVal value As Payee)
        m_Payee = value
      End Set
    End Property

  End Class

  <System.ServiceModel.MessageContract(WrapperName:="LoadLegalName.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <System.ServiceModel.MessageContract(WrapperName:="LoadLegalName.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
