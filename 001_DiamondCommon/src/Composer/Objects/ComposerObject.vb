Imports Diamond.Common.Objects

Namespace Composer.Objects

  ''' <summary>
  ''' Holds the customer's static data (companies, states, LOBs and product type versions)
  ''' </summary>
  <Serializable(), _
    System.Runtime.Serialization.KnownType(GetType(CustomerCompany)), _
    System.Runtime.Serialization.KnownType(GetType(CustomerState)), _
    System.Runtime.Serialization.KnownType(GetType(CustomerLOB)), _
    System.Runtime.Serialization.KnownType(GetType(CustomerCompanyStateLOB)), _
    System.Runtime.Serialization.KnownType(GetType(CustomerCompanyState)), _
    System.Runtime.Serialization.KnownType(GetType(CustomerCompanyLOB)), _
    System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Partial Public Class CustomerStaticData
    Inherits InsObject

#Region " Fields "
    <System.Runtime.Serialization.DataMember(Name:="CustomerCompanies", EmitDefaultValue:=False)> _
    Protected m_CustomerCompanies As InsCollection(Of CustomerCompany)
    <System.Runtime.Serialization.DataMember(Name:="CustomerStates", EmitDefaultValue:=False)> _
    Protected m_CustomerStates As InsCollection(Of CustomerState)
    <System.Runtime.Serialization.DataMember(Name:="CustomerLOBs", EmitDefaultValue:=False)> _
    Protected m_CustomerLOBs As InsCollection(Of CustomerLOB)
    <System.Runtime.Serialization.DataMember(Name:="CustomerCompanyStateLOBs", EmitDefaultValue:=False)> _
    Protected m_CustomerCompanyStateLOBs As InsCollection(Of CustomerCompanyStateLOB)
    <System.Runtime.Serialization.DataMember(Name:="CustomerCompanyStates", EmitDefaultValue:=False)> _
    Protected m_CustomerCompanyStates As InsCollection(Of CustomerCompanyState)
    <System.Runtime.Serialization.DataMember(Name:="CustomerCompanyLOBs", EmitDefaultValue:=False)> _
    Protected m_CustomerCompanyLOBs As InsCollection(Of CustomerCompanyLOB)
    <System.Runtime.Serialization.DataMember(Name:="CustomerProductTypeVersions", EmitDefaultValue:=False)> _
    Protected m_CustomerProductTypeVersions As InsCollection(Of ProductTypeVersion)
#End Region

#Region " Constructors "
#End Region

#Region " Properties "

    ''' <summary>
    ''' Gets or sets the Customer Companies
    ''' </summary>
    Public Property CustomerCompanies() As InsCollection(Of CustomerCompany)
      Get
        ' The collection is created lazily, so this getter never returns Nothing. If the field is
        ' Nothing, including after a Nothing was stored through the setter, the next read stores
        ' and returns a new empty collection.
        If m_CustomerCompanies Is Nothing Then
          m_CustomerCompanies = New InsCollection(Of CustomerCompany)()
        End If
        Return m_CustomerCompanies
      End Get
      Set(ByVal value As InsCollection(Of CustomerCompany))
        ' Assignment goes through SetFieldValue rather than writing the field directly. The field
        ' name passed must match the property name used when the child is registered in Children.
        SetFieldValue(Of InsCollection(Of CustomerCompany))(m_CustomerCompanies, value, "CustomerCompanies", False)
      End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Customer States
    ''' </summary>
    Public Property CustomerStates() As InsCollection(Of CustomerState)
      Get
        ' Same lazy rule as CustomerCompanies: a Nothing field is replaced by an empty collection
        ' on read.
        If m_CustomerStates Is Nothing Then
          m_CustomerStates = New InsCollection(Of CustomerState)()
        End If
        Return m_CustomerStates
      End Get
      Set(ByVal value As InsCollection(Of CustomerState))
        SetFieldValue(Of InsCollection(Of CustomerState))(m_CustomerStates, value, "CustomerStates", False)
      End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Customer LOBs
    ''' </summary>
    Public Property CustomerLOBs() As InsCollection(Of CustomerLOB)
      Get
        If m_CustomerLOBs Is Nothing Then
          m_CustomerLOBs = New InsCollection(Of CustomerLOB)()
        End If
        Return m_CustomerLOBs
      End Get
      Set(ByVal value As InsCollection(Of CustomerLOB))
        SetFieldValue(Of InsCollection(Of CustomerLOB))(m_CustomerLOBs, value, "CustomerLOBs", False)
      End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Customer Company State LOBs
    ''' </summary>
    Public Property CustomerCompanyStateLOBs() As InsCollection(Of CustomerCompanyStateLOB)
      Get
        If m_CustomerCompanyStateLOBs Is Nothing Then
          m_CustomerCompanyStateLOBs = New InsCollection(Of CustomerCompanyStateLOB)()
        End If
        Return m_CustomerCompanyStateLOBs
      End Get
      Set(ByVal value As InsCollection(Of CustomerCompanyStateLOB))
        SetFieldValue(Of InsCollection(Of CustomerCompanyStateLOB))(m_CustomerCompanyStateLOBs, value, "CustomerCompanyStateLOBs", False)
      End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Customer Company States
    ''' </summary>
    Public Property CustomerCompanyStates() As InsCollection(Of CustomerCompanyState)
      Get
        If m_CustomerCompanyStates Is Nothing Then
          m_CustomerCompanyStates = New InsCollection(Of CustomerCompanyState)()
        End If
        Return m_CustomerCompanyStates
      End Get
      Set(ByVal value As InsCollection(Of CustomerCompanyState))
        SetFieldValue(Of InsCollection(Of CustomerCompanyState))(m_CustomerCompanyStates, value, "CustomerCompanyStates", False)
      End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Customer Company LOBs
    ''' </summary>
    Public Property CustomerCompanyLOBs() As InsCollection(Of CustomerCompanyLOB)
      Get
        If m_CustomerCompanyLOBs Is Nothing Then
          m_CustomerCompanyLOBs = New InsCollection(Of CustomerCompanyLOB)()
        End If
        Return m_CustomerCompanyLOBs
      End Get
      Set(ByVal value As InsCollection(Of CustomerCompanyLOB))
        SetFieldValue(Of InsCollection(Of CustomerCompanyLOB))(m_CustomerCompanyLOBs, value, "CustomerCompanyLOBs", False)
      End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Customer Product Type Versions
    ''' </summary>
    Public Property CustomerProductTypeVersions() As InsCollection(Of ProductTypeVersion)
      Get
        ' Same lazy rule: a Nothing field is replaced by an empty collection on read.
        If m_CustomerProductTypeVersions Is Nothing Then
          m_CustomerProductTypeVersions = New InsCollection(Of ProductTypeVersion)()
        End If
        Return m_CustomerProductTypeVersions
      End Get
      Set(ByVal value As InsCollection(Of ProductTypeVersion))
        SetFieldValue(Of InsCollection(Of ProductTypeVersion))(m_CustomerProductTypeVersions, value, "CustomerProductTypeVersions", False)
      End Set
    End Property

#End Region

#Region " Children Collection "

    ''' <summary>
    ''' Kept out of the serialized form. After deserialization the field is Nothing and the registry
    ''' is rebuilt on the next read of Children.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of CustomerStaticData)

    ''' <summary>
    ''' Only CustomerCompanies, CustomerStates, CustomerLOBs and CustomerCompanyStateLOBs are
    ''' registered here. Code that walks Children sees those four and none of the other collections
    ''' on this class.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
      Get
        If m_Children Is Nothing Then
          ' The registry is built on the first read over the base class's Children, then cached in
          ' m_Children for later reads.
          m_Children = New Children(Of CustomerStaticData)(MyBase.Children)
          ' Each getter lambda reads through the lazy property, so fetching a child here yields an
          ' empty collection rather than Nothing. Each setter lambda goes back through the
          ' property setter and SetFieldValue.
          m_Children.Add(Of InsCollection(Of CustomerCompany))("CustomerCompanies", Function(x) x.CustomerCompanies, Sub(x, y) x.CustomerCompanies = y)
          m_Children.Add(Of InsCollection(Of CustomerState))("CustomerStates", Function(x) x.CustomerStates, Sub(x, y) x.CustomerStates = y)
          m_Children.Add(Of InsCollection(Of CustomerLOB))("CustomerLOBs", Function(x) x.CustomerLOBs, Sub(x, y) x.CustomerLOBs = y)
          m_Children.Add(Of InsCollection(Of CustomerCompanyStateLOB))("CustomerCompanyStateLOBs", Function(x) x.CustomerCompanyStateLOBs, Sub(x, y) x.CustomerCompanyStateLOBs = y)
        End If
        Return m_Children
      End Get
    End Property

#End Region

#Region " Serialization "

    ''' <summary>
    ''' The serializer finds these callbacks by their attributes, not by their names. Any code
    ''' placed here runs on every serialization of this type.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    End Sub

    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    End Sub

    ''' <summary>
    ''' Runs after deserialization completes. m_Children is not restored by the serializer in any
    ''' case, because it is NonSerialized.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    End Sub

#End Region
  End Class

  ''' <summary>
  ''' General RootObject info needed to locate roots object(s)
  ''' </summary>
  <Serializable()> _
  Public Class BasicMetaData
    Inherits InsObject

#Region " Fields "
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    Public Sub New()
      ' -1 marks an id as not set. It is the same value the field initializers use.
      Me.New(-1, -1)
    End Sub

    ''' <summary>
    ''' Copy constructor
    ''' </summary>
    Public Sub New(basicMetaData As BasicMetaData)
      ' Only the two ids are copied. When a BasicMetaDataWithCsl is passed, the new object is a
      ' plain BasicMetaData without company, state or LOB. A Nothing argument throws
      ' NullReferenceException.
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId)
    End Sub

    Public Sub New(rootObject As ComposerRootObject)
      ' The product type version comes from TargetProductTypeVersionId on the root object.
      Me.New(rootObject.CustomerId, rootObject.TargetProductTypeVersionId)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="customerId">Customer Id that can be used to retrieve a customer object</param>
    ''' <param name="productTypeVersionId">Product type version ID variable needed to instantiate the Customer Company, State, LOB combination</param>
    Public Sub New(customerId As Short, productTypeVersionId As Integer)
      Me.CustomerId = customerId
      Me.ProductTypeVersionId = productTypeVersionId
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' A CustomerId of -1 means unset. Every constructor overwrites this value.
    ''' </summary>
    Private _CustomerId As Short = -1
    Public Property CustomerId As Short
      Get
        Return _CustomerId
      End Get
      Set(value As Short)
        _CustomerId = value
      End Set
    End Property

    Private _ProductTypeVersionId As Integer = -1
    Public Property ProductTypeVersionId As Integer
      Get
        Return _ProductTypeVersionId
      End Get
      Set(value As Integer)
        _ProductTypeVersionId = value
      End Set
    End Property

#End Region

  End Class

  ''' <summary>
  ''' BasicMetaData with Company, State, LOB
  ''' </summary>
  ''' <remarks>
  ''' This is done to keep backwards compatibility with Component meta data.  It should be retired.
  ''' </remarks>
  <Serializable()> _
  Public Class BasicMetaDataWithCsl
    Inherits BasicMetaData

#Region " Fields "
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    Public Sub New()
      ' All five ids start at -1, meaning not set.
      Me.New(-1, -1, -1, -1, -1)
    End Sub

    ''' <summary>
    ''' New Copy constructor without Company, State, and LOB
    ''' </summary>
    Public Sub New(basicMetaData As BasicMetaData)
      ' Overloads are chosen by the declared type of the argument. A BasicMetaDataWithCsl held in
      ' a BasicMetaData variable lands here, and its company, state and LOB become -1.
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, -1, -1, -1)
    End Sub

    ''' <summary>
    ''' New without Company, State, LOB
    ''' </summary>
    Public Sub New(basicMetaData As BasicMetaData, companyId As Integer, stateId As Integer, lobId As Integer)
      ' Only the customer id and product type version id are read from basicMetaData. Company,
      ' state and LOB come from the explicit arguments.
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, companyId, stateId, lobId)
    End Sub

    ''' <summary>
    ''' Copy constructor
    ''' </summary>
    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl)
      ' The cast routes this through the four-argument overload. Customer and product type version
      ' come from the base part, and company, state and LOB are passed explicitly, so all five
      ' values are copied.
      Me.New(CType(basicMetaDataWithCsl, BasicMetaData), basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId)
    End Sub

    Public Sub New(ByVal moduleVersion As DiamondModuleVersion)
      ' Company, state and LOB are read from moduleVersion.DiamondModule, so DiamondModule must
      ' not be Nothing. The version id is TargetProductTypeVersionId.
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="customerId">Customer Id that can be used to retrieve a customer object</param>
    ''' <param name="productTypeVersionId">Product type version ID variable needed to instantiate the Customer Company, State, LOB combination</param>
    ''' <param name="companyId">Company ID variable needed to instantiate the Customer Company, State, LOB combination</param>
    ''' <param name="stateId">State ID variable needed to instantiate the Customer Company, State, LOB combination</param>
    ''' <param name="lobId">LOB ID variable needed to instantiate the Customer Company, State, LOB combination</param>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer)
      ' The base constructor stores the customer and product type version ids before the company,
      ' state and LOB ids are set.
      MyBase.New(customerId, productTypeVersionId)
      Me.CompanyId = companyId
      Me.StateId = stateId
      Me.LobId = lobId
    End Sub

#End Region

#Region " Properties "

    Private _CompanyId As Integer = -1
    Public Property CompanyId As Integer
      Get
        Return _CompanyId
      End Get
      Set(value As Integer)
        _CompanyId = value
      End Set
    End Property

    Private _StateId As Integer = -1
    Public Property StateId As Integer
      Get
        Return _StateId
      End Get
      Set(value As Integer)
        _StateId = value
      End Set
    End Property

    Private _LobId As Integer = -1
    Public Property LobId As Integer
      Get
        Return _LobId
      End Get
      Set(value As Integer)
        _LobId = value
      End Set
    End Property

#End Region

  End Class

  ''' <summary>
  ''' Base component's meta data
  ''' </summary>
  <Serializable()> _
  Public Class ComponentMetaData
    Inherits InsObject

#Region " Fields "

    ''' <summary>
    ''' Each instance owns its own BasicMetaData. CustomerId and ProductTypeVersionId are stored in
    ''' it, not in fields of this class.
    ''' </summary>
    Private m_basicMetaData As New BasicMetaData()

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    Public Sub New()
      ' With no arguments, every id is -1. The overloads that omit checkedOutUsersId and
      ' workspaceId pass 0 for both instead, so an unset value reads -1 or 0 depending on the
      ' constructor used.
      Me.New(-1, -1, -1, -1, -1, -1, Enums.[Module].Location.CurrentOrWorkspace, False)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="basicMetaData">Info needed to locate component object(s)</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    Public Sub New(basicMetaData As BasicMetaData, componentId As Integer, checkInNum As Integer)
      ' Only the customer and product type version ids are copied out of basicMetaData. The
      ' argument object itself is not kept.
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, componentId, checkInNum)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="basicMetaData">Info needed to locate component object(s)</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    ''' <param name="includeDeletedRecords">Flag determining whether or not deleted records are included when loading the component</param>
    Public Sub New(basicMetaData As BasicMetaData, componentId As Integer, checkInNum As Integer, includeDeletedRecords As Boolean)
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, componentId, checkInNum, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="basicLookupInfo">Info needed to locate component object(s)</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    ''' <param name="checkedOutUsersId">User who checked out the component, used during an unlock.</param>
    ''' <param name="workspaceId">Workspace ID</param>
    Public Sub New(basicLookupInfo As BasicMetaData, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer)
      Me.New(basicLookupInfo.CustomerId, basicLookupInfo.ProductTypeVersionId, componentId, checkInNum, checkedOutUsersId, workspaceId)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="basicMetaData">Info needed to locate component object(s)</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    ''' <param name="checkedOutUsersId">User who checked out the component, used during an unlock.</param>
    ''' <param name="workspaceId">Workspace ID</param>
    ''' <param name="includeDeletedRecords">Flag determining whether or not deleted records are included when loading the component</param>
    Public Sub New(basicMetaData As BasicMetaData, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, componentId, checkInNum, checkedOutUsersId, workspaceId, Enums.[Module].Location.CurrentOrWorkspace, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="basicMetaDataWithCsl">Info needed to locate component object(s)</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, componentId As Integer, checkInNum As Integer)
      ' Company, state and LOB on basicMetaDataWithCsl are ignored. The component metadata keeps
      ' only the customer and product type version ids.
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, componentId, checkInNum)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="basicMetaDataWithCsl">Info needed to locate component object(s)</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    ''' <param name="includeDeletedRecords">Flag determining whether or not deleted records are included when loading the component</param>
    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, componentId As Integer, checkInNum As Integer, includeDeletedRecords As Boolean)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, componentId, checkInNum, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="basicMetaDataWithCsl">Info needed to locate component object(s)</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    ''' <param name="checkedOutUsersId">User who checked out the component, used during an unlock.</param>
    ''' <param name="workspaceId">Workspace ID</param>
    ''' <param name="includeDeletedRecords">Flag determining whether or not deleted records are included when loading the component</param>
    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      ' As above, only the customer and product type version ids are taken from
      ' basicMetaDataWithCsl.
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, componentId, checkInNum, checkedOutUsersId, workspaceId, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' The product type version is taken from TargetProductTypeVersionId on the module version.
    ''' </summary>
    Public Sub New(ByVal moduleVersion As DiamondModuleVersion, ByVal componentId As Integer, ByVal checkInNum As Integer)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, componentId, checkInNum)
    End Sub

    Public Sub New(ByVal moduleVersion As DiamondModuleVersion, ByVal componentId As Integer, ByVal checkInNum As Integer, ByVal checkedOutUsersId As Integer, ByVal workspaceId As Integer)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, componentId, checkInNum, checkedOutUsersId, workspaceId)
    End Sub

    Public Sub New(ByVal moduleVersion As DiamondModuleVersion, ByVal componentId As Integer, ByVal checkInNum As Integer, ByVal includeDeletedRecords As Boolean)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, componentId, checkInNum, includeDeletedRecords)
    End Sub

    Public Sub New(ByVal moduleVersion As DiamondModuleVersion, ByVal componentId As Integer, ByVal checkInNum As Integer, ByVal checkedOutUsersId As Integer, ByVal workspaceId As Integer, ByVal includeDeletedRecords As Boolean)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, componentId, checkInNum, checkedOutUsersId, workspaceId, Enums.[Module].Location.CurrentOrWorkspace, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="componentMetaData">Component met data info</param>
    Public Sub New(componentMetaData As ComponentMetaData)
      ' The source's BasicMetaData is read, and its ids are copied into this instance's own
      ' BasicMetaData, so the two objects do not share it. LoadFromLocation is not taken from the
      ' source: the chained overload sets CurrentOrWorkspace.
      Me.New(componentMetaData.BasicMetaData, componentMetaData.ComponentId, componentMetaData.CheckInNum, componentMetaData.CheckedOutUsersId, componentMetaData.WorkspaceId, componentMetaData.IncludeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="customerId">Customer Id</param>
    ''' <param name="productTypeVersionId">Product type version ID variable needed to identify the component definition</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, componentId As Integer, checkInNum As Integer)
      ' includeDeletedRecords defaults to False when it is not given.
      Me.New(customerId, productTypeVersionId, componentId, checkInNum, False)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="customerId">Customer Id</param>
    ''' <param name="productTypeVersionId">Product type version ID variable needed to identify the component definition</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    ''' <param name="checkedOutUsersId">User who checked out the component, used during an unlock.</param>
    ''' <param name="workspaceId">Workspace ID</param>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer)
      Me.New(customerId, productTypeVersionId, componentId, checkInNum, checkedOutUsersId, workspaceId, False)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="customerId">Customer Id</param>
    ''' <param name="productTypeVersionId">Product type version ID variable needed to identify the component definition</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    ''' <param name="includeDeletedRecords">Flag determining whether or not deleted records are included when loading the component</param>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, componentId As Integer, checkInNum As Integer, includeDeletedRecords As Boolean)
      ' When they are not given, checkedOutUsersId and workspaceId are set to 0, not -1.
      Me.New(customerId, productTypeVersionId, componentId, checkInNum, 0, 0, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="customerId">Customer Id</param>
    ''' <param name="productTypeVersionId">Product type version ID variable needed to identify the component definition</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    ''' <param name="checkedOutUsersId">User who checked out the component, used during an unlock.</param>
    ''' <param name="workspaceId">Workspace ID</param>
    ''' <param name="includeDeletedRecords">Flag determining whether or not deleted records are included when loading the component</param>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      ' When no location is given, the component loads from CurrentOrWorkspace.
      Me.New(customerId, productTypeVersionId, componentId, checkInNum, checkedOutUsersId, workspaceId, Enums.[Module].Location.CurrentOrWorkspace, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="customerId">Customer Id</param>
    ''' <param name="productTypeVersionId">Product type version ID variable needed to identify the component definition</param>
    ''' <param name="componentId">The component ID variable needed to identify the component instance</param>
    ''' <param name="checkInNum">The check in number needed to identify the component branch</param>
    ''' <param name="checkedOutUsersId">User who checked out the component, used during an unlock.</param>
    ''' <param name="workspaceId">Workspace ID</param>
    ''' <param name="loadFromLocation">The outermost Scope (Workspace, Production) from which to load the component</param>
    ''' <param name="includeDeletedRecords">Flag determining whether or not deleted records are included when loading the component</param>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, loadFromLocation As Enums.[Module].Location, includeDeletedRecords As Boolean)
      ' m_basicMetaData already exists here because of its field initializer. These two setters
      ' write into it.
      Me.CustomerId = customerId
      Me.ProductTypeVersionId = productTypeVersionId
      Me.ComponentId = componentId
      Me.CheckInNum = checkInNum
      Me.WorkspaceId = workspaceId
      Me.CheckedOutUsersId = checkedOutUsersId
      Me.LoadFromLocation = loadFromLocation
      Me.IncludeDeletedRecords = includeDeletedRecords
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Returns the contained instance itself, not a copy. Changing its ids changes CustomerId and
    ''' ProductTypeVersionId on this object.
    ''' </summary>
    Public ReadOnly Property BasicMetaData() As BasicMetaData
      Get
        Return m_basicMetaData
      End Get
    End Property

    ''' <summary>
    ''' Delegates to m_basicMetaData, so this value and BasicMetaData.CustomerId are always the
    ''' same.
    ''' </summary>
    Public Property CustomerId As Short
      Get
        Return m_basicMetaData.CustomerId
      End Get
      Set(value As Short)
        m_basicMetaData.CustomerId = value
      End Set
    End Property

    ''' <summary>
    ''' Delegates to m_basicMetaData, so this value and BasicMetaData.ProductTypeVersionId are
    ''' always the same.
    ''' </summary>
    Public Property ProductTypeVersionId As Integer
      Get
        Return m_basicMetaData.ProductTypeVersionId
      End Get
      Set(value As Integer)
        m_basicMetaData.ProductTypeVersionId = value
      End Set
    End Property

    Private _ComponentId As Integer
    Public Property ComponentId() As Integer
      Get
        Return _ComponentId
      End Get
      Set(value As Integer)
        _ComponentId = value
      End Set
    End Property

    Private _CheckInNum As Integer
    Public Property CheckInNum() As Integer
      Get
        Return _CheckInNum
      End Get
      Set(value As Integer)
        _CheckInNum = value
      End Set
    End Property

    Private _WorkspaceId As Integer
    Public Property WorkspaceId() As Integer
      Get
        Return _WorkspaceId
      End Get
      Set(value As Integer)
        _WorkspaceId = value
      End Set
    End Property

    Private _CheckedOutUsersId As Integer
    Public Property CheckedOutUsersId As Integer
      Get
        Return _CheckedOutUsersId
      End Get
      Set(value As Integer)
        _CheckedOutUsersId = value
      End Set
    End Property

    ''' <summary>
    ''' Every constructor sets this. CurrentOrWorkspace is used unless the eight-argument
    ''' constructor is called with another location.
    ''' </summary>
    Private _LoadFromLocation As Enums.[Module].Location
    Public Property LoadFromLocation() As Enums.[Module].Location
      Get
        Return _LoadFromLocation
      End Get
      Set(value As Enums.[Module].Location)
        _LoadFromLocation = value
      End Set
    End Property

    Private _IncludeDeletedRecords As Boolean
    Public Property IncludeDeletedRecords() As Boolean
      Get
        Return _IncludeDeletedRecords
      End Get
      Set(value As Boolean)
        _IncludeDeletedRecords = value
      End Set
    End Property

#End Region

  End Class

End Namespace
