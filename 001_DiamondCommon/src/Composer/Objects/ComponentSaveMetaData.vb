' Wraps a value of type TComponent with the customer and product type version it is saved under,
' plus optional check-in data; the subclass adds company, state and Lob ids. Each constructor
' reduces its source object to these few values and forwards them to the overload that assigns
' them. Component ids, check-in numbers and dates held by richer metadata are therefore not
' carried over.
Namespace Composer.Objects
  <Serializable()>
  Public Class ComponentSaveMetaData(Of TComponent)
    Inherits Global.Diamond.Common.Objects.InsObject

    ''' <summary>
    ''' Backing store for CustomerId and ProductTypeVersionId. Each instance gets its own
    ''' BasicMetaData, which already exists before any constructor body sets the two properties
    ''' through it.
    ''' </summary>
    Private m_BasicMetaData As New BasicMetaData

    Public Property CustomerId As Short
      Get
        Return m_BasicMetaData.CustomerId
      End Get
      Set(value As Short)
        m_BasicMetaData.CustomerId = value
      End Set
    End Property

    Public Property ProductTypeVersionId As Integer
      Get
        Return m_BasicMetaData.ProductTypeVersionId
      End Get
      Set(value As Integer)
        m_BasicMetaData.ProductTypeVersionId = value
      End Set
    End Property

    ''' <summary>
    ''' No constructor sets CheckInData, the copy constructor included, so it stays Nothing until a
    ''' caller assigns it.
    ''' </summary>
    Public Property CheckInData As CheckIn
    Public Property Data As TComponent

    ''' <summary>
    ''' Sets customer and product type version to -1. Data is Nothing, which becomes the type's
    ''' default when TComponent is a value type.
    ''' </summary>
    Public Sub New()
      Me.New(customerId:=-1, productTypeVersionId:=-1, data:=Nothing)
    End Sub

    Public Sub New(basicMetaData As BasicMetaData, data As TComponent)
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, data)
    End Sub

    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, data As TComponent)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, data)
    End Sub

    ''' <summary>
    ''' The product type version comes from TargetProductTypeVersionId on the module version.
    ''' </summary>
    Public Sub New(moduleVersion As DiamondModuleVersion, data As TComponent)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, data)
    End Sub

    ''' <summary>
    ''' Copies customer, product type version and Data only; CheckInData is not taken from the
    ''' source.
    ''' </summary>
    Public Sub New(componentSaveMetaData As ComponentSaveMetaData(Of TComponent))
      Me.New(componentSaveMetaData.CustomerId, componentSaveMetaData.ProductTypeVersionId, componentSaveMetaData.Data)
    End Sub

    Public Sub New(customerId As Short, productTypeVersionId As Integer, data As TComponent)
      Me.CustomerId = customerId
      Me.ProductTypeVersionId = productTypeVersionId
      Me.Data = data
    End Sub
  End Class

  <Serializable()>
  Public Class ComponentSaveMetaDataWithCsl(Of TComponent)
    Inherits ComponentSaveMetaData(Of TComponent)
    Public Property CompanyId As Integer = -1
    Public Property StateId As Integer = -1
    Public Property LobId As Integer = -1

    Public Sub New()
      Me.New(customerId:=-1, productTypeVersionId:=-1, companyId:=-1, stateId:=-1, lobId:=-1, data:=Nothing)
    End Sub

    Public Sub New(basicMetaData As BasicMetaData, companyId As Integer, stateId As Integer, lobId As Integer, data As TComponent)
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, companyId, stateId, lobId, data)
    End Sub

    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, data As TComponent)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId, data)
    End Sub

    Public Sub New(moduleVersion As DiamondModuleVersion, data As TComponent)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId, data)
    End Sub

    ''' <summary>
    ''' Reads only customer, product type version and the three ids. The source's component id,
    ''' check-in number and other component fields are dropped.
    ''' </summary>
    Public Sub New(ComponentMetaDataWithCsl As ComponentMetaDataWithCsl, data As TComponent)
      Me.New(ComponentMetaDataWithCsl.CustomerId, ComponentMetaDataWithCsl.ProductTypeVersionId, ComponentMetaDataWithCsl.CompanyId, ComponentMetaDataWithCsl.StateId, ComponentMetaDataWithCsl.LobId, data)
    End Sub

    Public Sub New(componentSaveMetaData As ComponentSaveMetaData(Of TComponent), companyId As Integer, stateId As Integer, lobId As Integer)
      Me.New(componentSaveMetaData.CustomerId, componentSaveMetaData.ProductTypeVersionId, companyId, stateId, lobId, componentSaveMetaData.Data)
    End Sub

    ''' <summary>
    ''' Every chain in the subclass ends here. The base sets customer, product type version and Data
    ''' before the three ids are stored.
    ''' </summary>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, data As TComponent)
      MyBase.New(customerId, productTypeVersionId, data)
      Me.CompanyId = companyId
      Me.StateId = stateId
      Me.LobId = lobId
    End Sub
  End Class
End Namespace
