' Extends the company-, state- and Lob-scoped component metadata with four dates: effective,
' expiration, renewal effective and renewal expiration. As in the parent class, each constructor
' reads values from its source object and forwards them to a longer overload. On the way, missing
' user and workspace ids become 0, a missing includeDeletedRecords becomes False, and the location
' becomes CurrentOrWorkspace. The fifteen-parameter overload hands everything except the dates to
' the parent's full constructor and then stores the dates.
Namespace Composer.Objects
  ''' <summary>
  ''' KnownType registers ComponentMetaDataWithCsl with the data-contract serializer as a type it
  ''' may meet while handling this class.
  ''' </summary>
  <Serializable(), System.Runtime.Serialization.KnownType(GetType(ComponentMetaDataWithCsl))>
  Public Class ComponentMetaDataWithCslAndDates
    Inherits ComponentMetaDataWithCsl
    ''' <summary>
    ''' These defaults match what the parameterless constructor passes. Every constructor reaches
    ''' the final overload, which assigns all four dates from its arguments, so the initializers
    ''' never set the result by themselves.
    ''' </summary>
    Public Property EffectiveDate As Date = #1/1/1800#
    Public Property ExpirationDate As Date = #1/1/2100#
    Public Property RenewalEffectiveDate As Date = #1/1/1800#
    Public Property RenewalExpirationDate As Date = #1/1/2100#

    ''' <summary>
    ''' Calls the final overload directly with -1 for every id, including checkedOutUsersId and
    ''' workspaceId, the same default dates, CurrentOrWorkspace and False. It is the only
    ''' constructor that skips the fourteen-parameter overload.
    ''' </summary>
    Public Sub New()
      Me.New(CShort(-1), -1, -1, -1, -1, #1/1/1800#, #1/1/2100#, #1/1/1800#, #1/1/2100#, -1, -1, -1, -1, Enums.Module.Location.CurrentOrWorkspace, False)
    End Sub

    ''' <summary>
    ''' Private helper for the constructor that copies from ComponentMetaDataWithCsl. It unpacks the
    ''' BasicMetaData into customer and product type version and forwards the fourteen values to the
    ''' overload that adds CurrentOrWorkspace.
    ''' </summary>
    Private Sub New(basicMetaData As BasicMetaData, companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      Me.New(basicMetaData.CustomerId, basicMetaData.ProductTypeVersionId, companyId, stateId, lobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, checkedOutUsersId, workspaceId, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Worked path: with componentId 10 and checkInNum 3, this call goes first to the
    ''' eleven-parameter overload. That overload passes checkedOutUsersId 0, workspaceId 0 and False
    ''' to the fourteen-parameter overload, which adds CurrentOrWorkspace before the final one.
    ''' </summary>
    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum)
    End Sub

    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, checkedOutUsersId, workspaceId)
    End Sub

    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, includeDeletedRecords As Boolean)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, includeDeletedRecords)
    End Sub

    Public Sub New(basicMetaDataWithCsl As BasicMetaDataWithCsl, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      Me.New(basicMetaDataWithCsl.CustomerId, basicMetaDataWithCsl.ProductTypeVersionId, basicMetaDataWithCsl.CompanyId, basicMetaDataWithCsl.StateId, basicMetaDataWithCsl.LobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, checkedOutUsersId, workspaceId, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' The customer comes from the module version and the product type version from
    ''' TargetProductTypeVersionId. Company, state and Lob ids are read through DiamondModule, which
    ''' must not be Nothing or the call throws.
    ''' </summary>
    Public Sub New(moduleVersion As DiamondModuleVersion, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum)
    End Sub

    Public Sub New(moduleVersion As DiamondModuleVersion, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, checkedOutUsersId, workspaceId)
    End Sub

    Public Sub New(moduleVersion As DiamondModuleVersion, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, includeDeletedRecords As Boolean)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, includeDeletedRecords)
    End Sub

    Public Sub New(moduleVersion As DiamondModuleVersion, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      Me.New(moduleVersion.CustomerId, moduleVersion.TargetProductTypeVersionId, moduleVersion.DiamondModule.CompanyId, moduleVersion.DiamondModule.StateId, moduleVersion.DiamondModule.LOBId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, checkedOutUsersId, workspaceId, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Adds dates to existing scoped metadata. Customer and product type version come from the
    ''' source's BasicMetaData, the three ids and component fields from the source itself, and the
    ''' dates from the arguments. The source's load location is not read; the chain sets
    ''' CurrentOrWorkspace.
    ''' </summary>
    Public Sub New(componentMetaDataWithCsl As ComponentMetaDataWithCsl, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date)
      Me.New(componentMetaDataWithCsl.BasicMetaData, componentMetaDataWithCsl.CompanyId, componentMetaDataWithCsl.StateId, componentMetaDataWithCsl.LobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentMetaDataWithCsl.ComponentId, componentMetaDataWithCsl.CheckInNum, componentMetaDataWithCsl.CheckedOutUsersId, componentMetaDataWithCsl.WorkspaceId, componentMetaDataWithCsl.IncludeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Copy constructor. Casting to ComponentMetaDataWithCsl binds the call to the overload above,
    ''' which copies the inherited fields, while this instance supplies its four dates.
    ''' </summary>
    Public Sub New(componentMetaDataWithCslAndDates As ComponentMetaDataWithCslAndDates)
      Me.New(DirectCast(componentMetaDataWithCslAndDates, ComponentMetaDataWithCsl), componentMetaDataWithCslAndDates.EffectiveDate, componentMetaDataWithCslAndDates.ExpirationDate, componentMetaDataWithCslAndDates.RenewalEffectiveDate, componentMetaDataWithCslAndDates.RenewalExpirationDate)
    End Sub

    ''' <summary>
    ''' Fixes checkedOutUsersId and workspaceId at 0 and excludes deleted records.
    ''' </summary>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer)
      Me.New(customerId, productTypeVersionId, companyId, stateId, lobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, 0, 0, False)
    End Sub

    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer)
      Me.New(customerId, productTypeVersionId, companyId, stateId, lobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, checkedOutUsersId, workspaceId, False)
    End Sub

    ''' <summary>
    ''' Keeps the caller's includeDeletedRecords but still fixes checkedOutUsersId and workspaceId
    ''' at 0.
    ''' </summary>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, includeDeletedRecords As Boolean)
      Me.New(customerId, productTypeVersionId, companyId, stateId, lobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, 0, 0, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Adds CurrentOrWorkspace as the load location; every constructor except the parameterless one
    ''' passes through here.
    ''' </summary>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, includeDeletedRecords As Boolean)
      Me.New(customerId, productTypeVersionId, companyId, stateId, lobId, effectiveDate, expirationDate, renewalEffectiveDate, renewalExpirationDate, componentId, checkInNum, checkedOutUsersId, workspaceId, Enums.Module.Location.CurrentOrWorkspace, includeDeletedRecords)
    End Sub

    ''' <summary>
    ''' Passes every non-date value to the parent's full constructor, which stores the ids, then
    ''' assigns the four dates as given without comparing them.
    ''' </summary>
    Public Sub New(customerId As Short, productTypeVersionId As Integer, companyId As Integer, stateId As Integer, lobId As Integer, effectiveDate As Date, expirationDate As Date, renewalEffectiveDate As Date, renewalExpirationDate As Date, componentId As Integer, checkInNum As Integer, checkedOutUsersId As Integer, workspaceId As Integer, loadFromLocation As Enums.Module.Location, includeDeletedRecords As Boolean)
      MyBase.New(customerId, productTypeVersionId, companyId, stateId, lobId, componentId, checkInNum, checkedOutUsersId, workspaceId, loadFromLocation, includeDeletedRecords)
      Me.EffectiveDate = effectiveDate
      Me.ExpirationDate = expirationDate
      Me.RenewalEffectiveDate = renewalEffectiveDate
      Me.RenewalExpirationDate = renewalExpirationDate
    End Sub
  End Class
End Namespace
