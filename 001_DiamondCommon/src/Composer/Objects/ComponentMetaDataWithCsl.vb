' Carries one component's identifiers, inherited from ComponentMetaData, together with company,
' state and Lob ids. Each constructor is a thin overload that reads values from a BasicMetaData,
' BasicMetaDataWithCsl, DiamondModuleVersion or existing instance and forwards them to a longer
' overload. The chain ends in the eleven-parameter overload, which passes the component fields to
' the base constructor and then sets the three ids. Overloads that omit a value fill it in along
' the way: includeDeletedRecords becomes False, checkedOutUsersId and workspaceId become 0, and
' the load location becomes CurrentOrWorkspace.
Namespace Composer.Objects
  <Serializable()>
  Public Class ComponentMetaDataWithCsl
    Inherits ComponentMetaData
    ''' <summary>
    ''' The -1 initializers never decide the result, because every constructor ends in the overload
    ''' that assigns all three ids from its arguments. These ids are -1 only when a caller passes
    ''' -1, as the parameterless constructor does.
    ''' </summary>
    Public Property CompanyId As Integer = -1
    Public Property StateId As Integer = -1
    Public Property LobId As Integer = -1

    ''' <summary>
    ''' Passes -1 for every id, including checkedOutUsersId and workspaceId, and goes through the
    ''' ten-argument overload, so the location is CurrentOrWorkspace and deleted records are
    ''' excluded. The shorter overloads below give 0, not -1, for the user and workspace ids.
    ''' </summary>
    Public Sub New()
      Me.New(CShort(-1), -1, -1, -1, -1, -1, -1, -1, -1, False)
    End Sub

    ''' <summary>
    ''' Uses -1 for componentId and checkInNum and reaches the seven-argument overload, which then
    ''' adds False and 0 for both checkedOutUsersId and workspaceId.
    ''' </summary>
    Public Sub New(basicMetaData As BasicMetaData, companyId As Integer, stateId As Integer, lobId As Integer)
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, companyId, stateId, lobId, componentId:=-1, checkInNum:=-1)
    End Sub

    Public Sub New(basicMetaData As BasicMetaData, companyId As Integer, stateId As Integer, lobId As Integer, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, companyId, stateId, lobId, componentId, checkInNum, checkedOutUsersId, workspaceId, includeDeletedRecords)
    End Sub

    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, componentId As Integer, checkInNum As Integer)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId, componentId, checkInNum)
    End Sub

    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId, componentId, checkInNum, checkedOutUsersId, workspaceId)
    End Sub

    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, componentId As Integer, checkInNum As Integer, includeDeletedRecords As Boolean)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId, componentId, checkInNum, includeDeletedRecords)
    End Sub

    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId, componentId, checkInNum, checkedOutUsersId, workspaceId, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' The customer id comes from the module version and the product type version from
    ''' TargetProductTypeVersionId. The three ids are read through DiamondModule, which must not be
    ''' Nothing or the call throws.
    ''' </summary>
    Public Sub New(moduleVersion As DiamondModuleVersion, componentId As Integer, checkInNum As Integer)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId, componentId, checkInNum)
    End Sub

    Public Sub New(moduleVersion As DiamondModuleVersion, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId, componentId, checkInNum, checkedOutUsersId, workspaceId)
    End Sub

    Public Sub New(moduleVersion As DiamondModuleVersion, componentId As Integer, checkInNum As Integer, includeDeletedRecords As Boolean)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId, componentId, checkInNum, includeDeletedRecords)
    End Sub

    Public Sub New(moduleVersion As DiamondModuleVersion, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId, componentId, checkInNum, checkedOutUsersId, workspaceId, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Re-scopes existing component metadata. The component id, check-in number, checked-out user,
    ''' workspace and deleted-records flag come from the source, and the three ids come from the
    ''' arguments. Because the call routes through the nine-field overload, the load location is set
    ''' to CurrentOrWorkspace rather than read from the source.
    ''' </summary>
    Public Sub New(componentMetaData As ComponentMetaData, companyId As Integer, stateId As Integer, lobId As Integer)
      Me.New(componentMetaData.BasicMetaData, companyId, stateId, lobId, componentMetaData.ComponentId, componentMetaData.CheckInNum, componentMetaData.CheckedOutUsersId, componentMetaData.WorkspaceId, componentMetaData.IncludeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Copy constructor. The DirectCast binds the call to the overload that takes ComponentMetaData
    ''' plus three ids, which copies the inherited fields and then reapplies this instance's own
    ''' company, state and Lob ids.
    ''' </summary>
    Public Sub New(componentMetaDataWithCsl As ComponentMetaDataWithCsl)
      Me.New(DirectCast(componentMetaDataWithCsl, ComponentMetaData), componentMetaDataWithCsl.CompanyId, componentMetaDataWithCsl.StateId, componentMetaDataWithCsl.LobId)
    End Sub

    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, componentId As Integer, checkInNum As Integer)
      Me.New(customerId, productTypeVersionId, companyId, stateId, lobId, componentId, checkInNum, False)
    End Sub

    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, componentId As Integer, checkin_num As Integer, checkedOutUsersId As Integer, workspaceId As Integer)
      Me.New(customerId, productTypeVersionId, companyId, stateId, lobId, componentId, checkin_num, checkedOutUsersId, workspaceId, False)
    End Sub

    ''' <summary>
    ''' Example: New(1, 5, 2, 3, 4, 10, 7, True) reaches the final overload with checkedOutUsersId
    ''' 0, workspaceId 0, CurrentOrWorkspace and True.
    ''' </summary>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, componentId As Integer, checkin_num As Integer, includeDeletedRecords As Boolean)
      Me.New(customerId, productTypeVersionId, companyId, stateId, lobId, componentId, checkin_num, 0, 0, Enums.Module.Location.CurrentOrWorkspace, includeDeletedRecords)
    End Sub

    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      Me.New(customerId, productTypeVersionId, companyId, stateId, lobId, componentId, checkInNum, checkedOutUsersId, workspaceId, Enums.Module.Location.CurrentOrWorkspace, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Every chain in this class ends here. The base constructor receives all component fields and
    ''' the location, then the three ids are stored; no argument is checked.
    ''' </summary>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, loadFromLocation As Enums.Module.Location, includeDeletedRecords As Boolean)
      MyBase.New(customerId, productTypeVersionId, componentId, checkInNum, checkedOutUsersId, workspaceId, loadFromLocation, includeDeletedRecords)
      Me.CompanyId = companyId
      Me.StateId = stateId
      Me.LobId = lobId
    End Sub
  End Class
End Namespace
