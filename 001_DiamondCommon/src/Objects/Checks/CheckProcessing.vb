' Defines four data objects: Company, Lob and State each carry company, state and line ids plus
' one or more text fields, and CompanyStateLob pairs a processed-check count with collections of
' the other three. All four follow the same pattern: DataField maps fields to columns, DataMember
' maps them to the contract, getters read fields, and setters go through SetFieldValue. Company,
' Lob and State apply the same blank-to-Nothing-and-back callbacks around serialization.
' CompanyStateLob also exposes its three collections through a lazily built Children list.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Checks
  ''' <summary>
  ''' The contract name ChecksCompany is set explicitly, so the serialized type name differs from
  ''' the class name Company, and serialized data must use that name.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ChecksCompany")>
  Public Class Company
    Inherits InsObject

#Region "Member Variables"

    ''' <summary>
    ''' Every DataField in this file passes True as its second argument.
    ''' </summary>
    <DataField("company_id", True)>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
    Private m_CompanyId As Integer
    <DataField("state_id", True)>
    <DataMember(Name:="StateId", EmitDefaultValue:=False)>
    Private m_StateId As Integer
    <DataField("lob_id", True)>
    <DataMember(Name:="LobId", EmitDefaultValue:=False)>
    Private m_LobId As Integer
    <DataField("companystatelob_id", True)>
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
    Private m_CompanyStateLobId As Integer
    ''' <summary>
    ''' The string fields start as String.Empty. The callbacks below restore that value after
    ''' serialization, and after deserialization, when field initializers have not run.
    ''' </summary>
    <DataField("state", True)>
    <DataMember(Name:="State", EmitDefaultValue:=False)>
    Private m_State As String = String.Empty
    <DataField("lobname", True)>
    <DataMember(Name:="LobName", EmitDefaultValue:=False)>
    Private m_LobName As String = String.Empty
    <DataField("commercial_name1", True)>
    <DataMember(Name:="CommercialName1", EmitDefaultValue:=False)>
    Private m_CommercialName1 As String = String.Empty

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

    Public Property CompanyId As Integer
      Get
        Return m_CompanyId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CompanyId, value, "CompanyId", True)
      End Set
    End Property

    Public Property StateId As Integer
      Get
        Return m_StateId
      End Get
      Set(value As Integer)
        SetFieldValue(m_StateId, value, "StateId", True)
      End Set
    End Property

    Public Property LobId As Integer
      Get
        Return m_LobId
      End Get
      Set(value As Integer)
        SetFieldValue(m_LobId, value, "LobId", True)
      End Set
    End Property

    Public Property CompanyStateLobId As Integer
      Get
        Return m_CompanyStateLobId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
      End Set
    End Property

    Public Property State As String
      Get
        Return m_State
      End Get
      Set(value As String)
        SetFieldValue(m_State, value, "State", True)
      End Set
    End Property

    Public Property LobName As String
      Get
        Return m_LobName
      End Get
      Set(value As String)
        SetFieldValue(m_LobName, value, "LobName", True)
      End Set
    End Property

    Public Property CommercialName1 As String
      Get
        Return m_CommercialName1
      End Get
      Set(value As String)
        SetFieldValue(m_CommercialName1, value, "CommercialName1", True)
      End Set
    End Property

#End Region

#Region "Methods"

#Region "Serialization"

    ''' <summary>
    ''' Blank or whitespace-only strings become Nothing so EmitDefaultValue:=False leaves them out.
    ''' OnSerializedMethod puts String.Empty back, so a value of only spaces comes back empty.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
      If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
      If String.IsNullOrWhiteSpace(m_CommercialName1) Then m_CommercialName1 = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_State Is Nothing Then m_State = String.Empty
      If m_LobName Is Nothing Then m_LobName = String.Empty
      If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
    End Sub

    ''' <summary>
    ''' Members missing from the input leave these fields Nothing; each is reset to String.Empty.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_State Is Nothing Then m_State = String.Empty
      If m_LobName Is Nothing Then m_LobName = String.Empty
      If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
    End Sub

#End Region

#End Region

  End Class

  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ChecksCompanyStateLob")>
  <KnownType(GetType(Company))>
  <KnownType(GetType(State))>
  <KnownType(GetType(Lob))>
  Partial Public Class CompanyStateLob
    Inherits InsObject

#Region "Member Variables"

    ''' <summary>
    ''' CompanyStateLob is serialized under the name ChecksCompanyStateLob. Its KnownType attributes
    ''' register Company, State and Lob with the contract serializer for the collections below.
    ''' </summary>
    <DataField("companystatelob_id", True)>
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
    Private m_CompanyStateLobId As Integer

    <DataField("numberofchecksprocessed", True)>
    <DataMember(Name:="NumberOfChecksProcessed", EmitDefaultValue:=False)>
    Private m_NumberOfChecksProcessed As Integer

    ''' <summary>
    ''' Neither serialized nor a DataMember, so it is Nothing after construction or deserialization
    ''' and is built on the first read of Children.
    ''' </summary>
    <NonSerialized>
    Private m_Children As Children(Of CompanyStateLob)
    ''' <summary>
    ''' The three collections are DataMembers without DataField, so they travel in the contract but
    ''' are not mapped to columns. A collection that is Nothing is omitted from output.
    ''' </summary>
    <DataMember(Name:="Company", EmitDefaultValue:=False)>
    Private m_Company As InsCollection(Of Company)
    <DataMember(Name:="Lob", EmitDefaultValue:=False)>
    Private m_Lob As InsCollection(Of Lob)
    <DataMember(Name:="State", EmitDefaultValue:=False)>
    Private m_State As InsCollection(Of State)

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

    Public Property CompanyStateLobId As Integer
      Get
        Return m_CompanyStateLobId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
      End Set
    End Property

    Public Property NumberOfChecksProcessed As Integer
      Get
        Return m_NumberOfChecksProcessed
      End Get
      Set(value As Integer)
        SetFieldValue(m_NumberOfChecksProcessed, value, "NumberOfChecksProcessed", True)
      End Set
    End Property

    ''' <summary>
    ''' The getter creates an empty collection on first read, so callers never get Nothing, even
    ''' after deserialization left the field unset. State and Lob below follow the same rule.
    ''' </summary>
    Public Property Company As InsCollection(Of Company)
      Get
        If m_Company Is Nothing Then m_Company = New InsCollection(Of Company)()
        Return m_Company
      End Get
      Set(value As InsCollection(Of Company))
        ' Unlike the scalar setters, the collection setters pass False as SetFieldValue's last
        ' argument. Assigning Nothing stores Nothing, but the next read replaces it with a new
        ' empty collection.
        SetFieldValue(Of InsCollection(Of Company))(m_Company, value, "Company", False)
      End Set
    End Property

    Public Property State As InsCollection(Of State)
      Get
        If m_State Is Nothing Then m_State = New InsCollection(Of State)()
        Return m_State
      End Get
      Set(value As InsCollection(Of State))
        SetFieldValue(Of InsCollection(Of State))(m_State, value, "State", False)
      End Set
    End Property

    Public Property Lob As InsCollection(Of Lob)
      Get
        If m_Lob Is Nothing Then m_Lob = New InsCollection(Of Lob)()
        Return m_Lob
      End Get
      Set(value As InsCollection(Of Lob))
        SetFieldValue(Of InsCollection(Of Lob))(m_Lob, value, "Lob", False)
      End Set
    End Property

    ''' <summary>
    ''' Builds the child list once. It wraps the base class's Children and adds one named entry per
    ''' collection, each with a getter and a setter lambda, so code walking Children can read or
    ''' replace Company, State and Lob by name. The cached list is reused on later reads.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
      Get
        If m_Children Is Nothing Then
          m_Children = New Children(Of CompanyStateLob)(MyBase.Children)
          m_Children.Add("Company", Function(x) x.Company, Sub(x, y) x.Company = y)
          m_Children.Add("State", Function(x) x.State, Sub(x, y) x.State = y)
          m_Children.Add("Lob", Function(x) x.Lob, Sub(x, y) x.Lob = y)
        End If
        Return m_Children
      End Get
    End Property

#End Region

#Region "Methods"

#Region "Serialization"

    ''' <summary>
    ''' Left empty because this class has no string fields to normalize, and its collection getters
    ''' already replace Nothing on read.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub

#End Region

#End Region

  End Class

  ''' <summary>
  ''' Lob and State both carry company_id, state_id and lob_id. They differ only in their text
  ''' field: lobname here and state in State.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class Lob
    Inherits InsObject

#Region "Member Variables"

    <DataField("company_id", True)>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
    Private m_CompanyId As Integer
    <DataField("state_id", True)>
    <DataMember(Name:="StateId", EmitDefaultValue:=False)>
    Private m_StateId As Integer
    <DataField("lob_id", True)>
    <DataMember(Name:="LobId", EmitDefaultValue:=False)>
    Private m_LobId As Integer
    <DataField("lobname", True)>
    <DataMember(Name:="LobName", EmitDefaultValue:=False)>
    Private m_LobName As String = String.Empty

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

    Public Property CompanyId As Integer
      Get
        Return m_CompanyId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CompanyId, value, "CompanyId", True)
      End Set
    End Property

    Public Property StateId As Integer
      Get
        Return m_StateId
      End Get
      Set(value As Integer)
        SetFieldValue(m_StateId, value, "StateId", True)
      End Set
    End Property

    Public Property LobId As Integer
      Get
        Return m_LobId
      End Get
      Set(value As Integer)
        SetFieldValue(m_LobId, value, "LobId", True)
      End Set
    End Property

    Public Property LobName As String
      Get
        Return m_LobName
      End Get
      Set(value As String)
        SetFieldValue(m_LobName, value, "LobName", True)
      End Set
    End Property

#End Region

#Region "Methods"

#Region "Serialization"

    ''' <summary>
    ''' Same normalization as Company: a blank LobName is omitted when written and comes back as
    ''' String.Empty, also when it was absent from the input.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_LobName Is Nothing Then m_LobName = String.Empty
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_LobName Is Nothing Then m_LobName = String.Empty
    End Sub

#End Region

#End Region

  End Class

  ''' <summary>
  ''' The contract namespace here has an extra Checks path segment, unlike the other three types in
  ''' this file, so State's serialized elements are qualified differently from theirs.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Checks")>
  Public Class State
    Inherits InsObject

#Region "Member Variables"

    <DataField("company_id", True)>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
    Private m_CompanyId As Integer
    <DataField("state_id", True)>
    <DataMember(Name:="StateId", EmitDefaultValue:=False)>
    Private m_StateId As Integer
    <DataField("lob_id", True)>
    <DataMember(Name:="LobId", EmitDefaultValue:=False)>
    Private m_LobId As Integer
    <DataField("state", True)>
    <DataMember(Name:="State", EmitDefaultValue:=False)>
    Private m_State As String = String.Empty

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

    Public Property CompanyId As Integer
      Get
        Return m_CompanyId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CompanyId, value, "CompanyId", True)
      End Set
    End Property

    Public Property StateId As Integer
      Get
        Return m_StateId
      End Get
      Set(value As Integer)
        SetFieldValue(m_StateId, value, "StateId", True)
      End Set
    End Property

    Public Property LobId As Integer
      Get
        Return m_LobId
      End Get
      Set(value As Integer)
        SetFieldValue(m_LobId, value, "LobId", True)
      End Set
    End Property

    Public Property State As String
      Get
        Return m_State
      End Get
      Set(value As String)
        SetFieldValue(m_State, value, "State", True)
      End Set
    End Property

#End Region

#Region "Methods"

#Region "Serialization"

    ''' <summary>
    ''' A blank State is not written, and it is restored to String.Empty after writing and after
    ''' reading.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_State Is Nothing Then m_State = String.Empty
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_State Is Nothing Then m_State = String.Empty
    End Sub

#End Region

#End Region

  End Class
End Namespace
