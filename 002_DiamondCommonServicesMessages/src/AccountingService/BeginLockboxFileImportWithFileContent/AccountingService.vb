' Defines the WCF contracts for the accounting service's operations, one namespace per operation.
' In each namespace a RequestData carries the caller's inputs and a ResponseData carries the
' result. Request and Response wrap them as message contracts over generic base classes. A caller
' fills RequestData, wraps it in Request, and the service replies with a Response built around
' ResponseData. Each DataMember sits on a backing field, not on the property, so the serializer
' reads and writes the field directly and skips any getter logic. All members use
' EmitDefaultValue:=False, so a member holding its type's default is left off the wire, and the
' receiver reads that default back.
Imports System.Runtime.Serialization
Imports System.ServiceModel

#Region "BeginLockboxFileImportWithFileContent"
Namespace AccountingService.BeginLockboxFileImportWithFileContent
  ''' <summary>
  ''' The KnownType entries let the serializer accept the Stream-typed FileContent member when the
  ''' object inside it is a MemoryStream. Any other Stream subclass assigned to FileContent is not
  ''' listed here, so the serializer would not recognise it.
  ''' </summary>
  <DataContract()> <KnownType(GetType(System.IO.Stream)), KnownType(GetType(System.IO.MemoryStream))> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' This variant sends the lockbox file's bytes inside the request. BeginLockboxFileImport sends
    ''' only a FileName. When the field is Nothing, no FileContent element is written.
    ''' </summary>
    <DataMember(Name:="FileContent", EmitDefaultValue:=False)> Private m_FileContent As System.IO.Stream
    Public Property FileContent() As System.IO.Stream
      Get
        Return m_FileContent
      End Get
      Set(ByVal value As System.IO.Stream)
        ' The setter keeps a reference to the caller's stream rather than a copy, so whatever that
        ' stream holds when the message is serialized is what gets sent.
        m_FileContent = value
      End Set
    End Property
    ''' <summary>
    ''' This is the same lockbox type that BeginLockboxFileImport uses, so the two import requests
    ''' differ only in how the file is supplied. When the field is Nothing it is omitted, and the
    ''' receiver sees Nothing.
    ''' </summary>
    <DataMember(Name:="CompanyLockbox", EmitDefaultValue:=False)> Private m_CompanyLockbox As Diamond.Common.StaticDataManager.Objects.SystemData.Accounting.CompanyLockbox
    Public Property CompanyLockbox() As Diamond.Common.StaticDataManager.Objects.SystemData.Accounting.CompanyLockbox
      Get
        Return m_CompanyLockbox
      End Get
      Set(ByVal value As Diamond.Common.StaticDataManager.Objects.SystemData.Accounting.CompanyLockbox)
        m_CompanyLockbox = value
      End Set
    End Property

    ''' <summary>
    ''' The serializer calls these hooks on the sender before and after writing, and on the receiver
    ''' after reading. Here they change nothing, unlike the matching hooks in
    ''' BeginLockboxFileImport, which normalise FileName.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    ''' <summary>
    ''' Because False is the default and defaults are omitted, a reply whose Success is False
    ''' carries no Success element at all. A receiver therefore reads False both for a reported
    ''' failure and for a reply that never set the flag.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' The wrapper name is part of the wire contract. Both ends must use exactly
  ''' "BeginLockboxFileImportWithFileContent.Request", so renaming it breaks callers built against
  ''' the current name.
  ''' </summary>
  <MessageContract(WrapperName:="BeginLockboxFileImportWithFileContent.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.BeginLockboxFileImportWithFileContent.RequestData)
  End Class

  <MessageContract(WrapperName:="BeginLockboxFileImportWithFileContent.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.BeginLockboxFileImportWithFileContent.ResponseData)
  End Class
End Namespace
#End Region

#Region "CloseBatch"
Namespace AccountingService.CloseBatch
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' The batch travels as a whole object, not an id. The field is Protected, so subclasses can
    ''' set it without the property. When it is Nothing, it is omitted and the service receives
    ''' Nothing.
    ''' </summary>
    <DataMember(Name:="AccountingBatchNumber", EmitDefaultValue:=False)> Protected m_AccountingBatchNumber As Diamond.Common.Objects.Accounting.AccountingBatchNumber
    Public Property AccountingBatchNumber() As Diamond.Common.Objects.Accounting.AccountingBatchNumber
      Get
        Return m_AccountingBatchNumber
      End Get
      Set(ByVal value As Diamond.Common.Objects.Accounting.AccountingBatchNumber)
        m_AccountingBatchNumber = value
      End Set
    End Property
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' The wrapper names pair this request and response by operation name, for example
  ''' "CloseBatch.Request" with "CloseBatch.Response".
  ''' </summary>
  <MessageContract(WrapperName:="CloseBatch.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.CloseBatch.RequestData)
  End Class

  <MessageContract(WrapperName:="CloseBatch.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.CloseBatch.ResponseData)
  End Class
End Namespace
#End Region

#Region "CreateNewBatch"
Namespace AccountingService.CreateNewBatch
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' A UsersId of 0 is omitted on the wire, and the service reads it as 0, exactly as if it had
    ''' never been set.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Integer
    Public Property UsersId() As Integer
      Get
        Return m_UsersId
      End Get
      Set(ByVal value As Integer)
        m_UsersId = value
      End Set
    End Property

  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    ''' <summary>
    ''' CreateNewBatch returns the batch it produced here, alongside Success. LoadOpenbatch's
    ''' response has this same shape, so code reading one can read the other.
    ''' </summary>
    <DataMember(Name:="AccountingBatchNumber", EmitDefaultValue:=False)> Protected m_AccountingBatchNumber As Diamond.Common.Objects.Accounting.AccountingBatchNumber
    Public Property AccountingBatchNumber() As Diamond.Common.Objects.Accounting.AccountingBatchNumber
      Get
        Return m_AccountingBatchNumber
      End Get
      Set(ByVal value As Diamond.Common.Objects.Accounting.AccountingBatchNumber)
        m_AccountingBatchNumber = value
      End Set
    End Property

    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="CreateNewBatch.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.CreateNewBatch.RequestData)
  End Class

  <MessageContract(WrapperName:="CreateNewBatch.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.CreateNewBatch.ResponseData)
  End Class
End Namespace
#End Region

#Region "CreateVendor1099File"
Namespace AccountingService.CreateVendor1099File
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' No range is enforced here: any Integer is sent as given. A Year of 0 is omitted and reads
    ''' back as 0.
    ''' </summary>
    <DataMember(Name:="Year", EmitDefaultValue:=False)> Private m_Year As Integer
    Public Property Year() As Integer
      Get
        Return m_Year
      End Get
      Set(ByVal value As Integer)
        m_Year = value
      End Set
    End Property
    ''' <summary>
    ''' CompanyId, StateId and LOBId are plain Integers with no validation in this class. Each is
    ''' dropped from the message when 0, so the service cannot tell an explicit 0 from an id that
    ''' was never set.
    ''' </summary>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
    Public Property CompanyId() As Integer
      Get
        Return m_CompanyId
      End Get
      Set(ByVal value As Integer)
        m_CompanyId = value
      End Set
    End Property

    <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
    Public Property StateId() As Integer
      Get
        Return m_StateId
      End Get
      Set(ByVal value As Integer)
        m_StateId = value
      End Set
    End Property

    <DataMember(Name:="LOBId", EmitDefaultValue:=False)> Private m_LOBId As Integer
    Public Property LOBId() As Integer
      Get
        Return m_LOBId
      End Get
      Set(ByVal value As Integer)
        m_LOBId = value
      End Set
    End Property
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    ''' <summary>
    ''' This has the same Success semantics as the other responses: False travels as an absent
    ''' element.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="CreateVendor1099File.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.CreateVendor1099File.RequestData)
  End Class

  <MessageContract(WrapperName:="CreateVendor1099File.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.CreateVendor1099File.ResponseData)
  End Class
End Namespace
#End Region

#Region "CreateAgency1099File"
Namespace AccountingService.CreateAgency1099File
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' Threshold is a Decimal, so a value such as 0.5 keeps its exact decimal digits in transit. A
    ''' Threshold of 0 is omitted and reads back as 0.
    ''' </summary>
    <DataMember(Name:="Threshold", EmitDefaultValue:=False)> Private m_Threshold As Decimal
    Public Property Threshold() As Decimal
      Get
        Return m_Threshold
      End Get
      Set(ByVal value As Decimal)
        m_Threshold = value
      End Set
    End Property
    ''' <summary>
    ''' BeginDate and EndDate are sent exactly as given. Nothing in this class checks that BeginDate
    ''' precedes EndDate, so any ordering the operation requires must be enforced by the caller or
    ''' the service.
    ''' </summary>
    <DataMember(Name:="BeginDate", EmitDefaultValue:=False)> Private m_BeginDate As Diamond.Common.Objects.InsDateTime
    Public Property BeginDate() As Diamond.Common.Objects.InsDateTime
      Get
        Return m_BeginDate
      End Get
      Set(ByVal value As Diamond.Common.Objects.InsDateTime)
        m_BeginDate = value
      End Set
    End Property
    <DataMember(Name:="EndDate", EmitDefaultValue:=False)> Private m_EndDate As Diamond.Common.Objects.InsDateTime
    Public Property EndDate() As Diamond.Common.Objects.InsDateTime
      Get
        Return m_EndDate
      End Get
      Set(ByVal value As Diamond.Common.Objects.InsDateTime)
        m_EndDate = value
      End Set
    End Property
    ''' <summary>
    ''' CompanyId, StateId and LOBId follow the same omit-at-0 rule as in CreateVendor1099File's
    ''' request.
    ''' </summary>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
    Public Property CompanyId() As Integer
      Get
        Return m_CompanyId
      End Get
      Set(ByVal value As Integer)
        m_CompanyId = value
      End Set
    End Property

    <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
    Public Property StateId() As Integer
      Get
        Return m_StateId
      End Get
      Set(ByVal value As Integer)
        m_StateId = value
      End Set
    End Property

    <DataMember(Name:="LOBId", EmitDefaultValue:=False)> Private m_LOBId As Integer
    Public Property LOBId() As Integer
      Get
        Return m_LOBId
      End Get
      Set(ByVal value As Integer)
        m_LOBId = value
      End Set
    End Property
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="CreateAgency1099File.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.CreateAgency1099File.RequestData)
  End Class

  <MessageContract(WrapperName:="CreateAgency1099File.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.CreateAgency1099File.ResponseData)
  End Class
End Namespace
#End Region

#Region "LoadOpenbatch"
Namespace AccountingService.LoadOpenbatch
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' This request has the same single UsersId as CreateNewBatch's request, and the same rule
    ''' applies: 0 is omitted and reads back as 0.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Integer
    Public Property UsersId() As Integer
      Get
        Return m_UsersId
      End Get
      Set(ByVal value As Integer)
        m_UsersId = value
      End Set
    End Property

  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase


    ''' <summary>
    ''' When no batch is set, this field stays Nothing, is left out of the reply, and the caller
    ''' reads Nothing.
    ''' </summary>
    <DataMember(Name:="AccountingBatchNumber", EmitDefaultValue:=False)> Protected m_AccountingBatchNumber As Diamond.Common.Objects.Accounting.AccountingBatchNumber
    Public Property AccountingBatchNumber() As Diamond.Common.Objects.Accounting.AccountingBatchNumber
      Get
        Return m_AccountingBatchNumber
      End Get
      Set(ByVal value As Diamond.Common.Objects.Accounting.AccountingBatchNumber)
        m_AccountingBatchNumber = value
      End Set
    End Property


    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' The wrapper name keeps the lower-case "b" of "LoadOpenbatch". Element names are
  ''' case-sensitive, so both ends must match it exactly.
  ''' </summary>
  <MessageContract(WrapperName:="LoadOpenbatch.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.LoadOpenbatch.RequestData)

  End Class

  <MessageContract(WrapperName:="LoadOpenbatch.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.LoadOpenbatch.ResponseData)

  End Class
End Namespace
#End Region

#Region "UpdateBatch"
Namespace AccountingService.UpdateBatch
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' UpdateBatch takes the same single batch object as CloseBatch. Nothing here checks that the
    ''' object is filled in before it is sent.
    ''' </summary>
    <DataMember(Name:="AccountingBatchNumber", EmitDefaultValue:=False)> Protected m_AccountingBatchNumber As Diamond.Common.Objects.Accounting.AccountingBatchNumber
    Public Property AccountingBatchNumber() As Diamond.Common.Objects.Accounting.AccountingBatchNumber
      Get
        Return m_AccountingBatchNumber
      End Get
      Set(ByVal value As Diamond.Common.Objects.Accounting.AccountingBatchNumber)
        m_AccountingBatchNumber = value
      End Set
    End Property
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="UpdateBatch.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.UpdateBatch.RequestData)
  End Class

  <MessageContract(WrapperName:="UpdateBatch.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.UpdateBatch.ResponseData)
  End Class
End Namespace
#End Region

#Region "AddAgencyPayments"
Namespace AccountingService.AddAgencyPayments
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' The queue id is the only input. A value of 0 is omitted and reaches the service as 0.
    ''' </summary>
    <DataMember(Name:="AccountingAgencyPayQueueId", EmitDefaultValue:=False)> Private m_AccountingAgencyPayQueueId As Integer
    Public Property AccountingAgencyPayQueueId() As Integer
      Get
        Return m_AccountingAgencyPayQueueId
      End Get
      Set(ByVal value As Integer)
        m_AccountingAgencyPayQueueId = value
      End Set
    End Property

  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    ''' <summary>
    ''' The reply's flag is named PaymentsDeletedStatus, and callers must read that name. As with
    ''' every Boolean here, False is sent as an absent element.
    ''' </summary>
    <DataMember(Name:="PaymentsDeletedStatus", EmitDefaultValue:=False)> Private m_PaymentsDeletedStatus As Boolean
    Public Property PaymentsDeletedStatus() As Boolean
      Get
        Return m_PaymentsDeletedStatus
      End Get
      Set(ByVal value As Boolean)
        m_PaymentsDeletedStatus = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="AddAgencyPayments.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.AddAgencyPayments.RequestData)
  End Class

  <MessageContract(WrapperName:="AddAgencyPayments.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.AddAgencyPayments.ResponseData)
  End Class
End Namespace
#End Region

#Region "AddAgencyReceipts"
Namespace AccountingService.AddAgencyReceipts
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase
    ''' <summary>
    ''' The wire name comes from Name:="AccountingAgencyReceiptId", not from the field's name
    ''' m_AccountingAgencyReceiptsId. The field can be renamed freely, but changing the Name string
    ''' changes the contract.
    ''' </summary>
    <DataMember(Name:="AccountingAgencyReceiptId", EmitDefaultValue:=False)> Private m_AccountingAgencyReceiptsId As Integer
    Public Property AccountingAgencyReceiptId() As Integer
      Get
        Return m_AccountingAgencyReceiptsId
      End Get
      Set(ByVal value As Integer)
        m_AccountingAgencyReceiptsId = value
      End Set
    End Property

    ''' <summary>
    ''' NameId and AddressId are sent alongside the receipt id. Each is omitted when 0, like every
    ''' Integer member here.
    ''' </summary>
    <DataMember(Name:="NameId", EmitDefaultValue:=False)> Private m_NameId As Integer
    Public Property NameId() As Integer
      Get
        Return m_NameId
      End Get
      Set(ByVal value As Integer)
        m_NameId = value
      End Set
    End Property
    <DataMember(Name:="AddressId", EmitDefaultValue:=False)> Private m_AddressId As Integer
    Public Property AddressId() As Integer
      Get
        Return m_AddressId
      End Get
      Set(ByVal value As Integer)
        m_AddressId = value
      End Set
    End Property
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    ''' <summary>
    ''' The reply's flag is named ReceiptsDeletedStatus, and callers must read that name. False is
    ''' sent as an absent element.
    ''' </summary>
    <DataMember(Name:="ReceiptsDeletedStatus", EmitDefaultValue:=False)> Private m_ReceiptsDeletedStatus As Boolean
    Public Property ReceiptsDeletedStatus() As Boolean
      Get
        Return m_ReceiptsDeletedStatus
      End Get
      Set(ByVal value As Boolean)
        m_ReceiptsDeletedStatus = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="AddAgencyReceipts.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.AddAgencyReceipts.RequestData)
  End Class

  <MessageContract(WrapperName:="AddAgencyReceipts.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.AddAgencyReceipts.ResponseData)
  End Class
End Namespace
#End Region

#Region "ApplySuspenseCash"
Namespace AccountingService.ApplySuspenseCash
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' The serializer reads this field, not the property. If the getter has never been called, a
    ''' Nothing field is omitted from the message even though the property would never return
    ''' Nothing.
    ''' </summary>
    <DataMember(Name:="SuspenseCash", EmitDefaultValue:=False)> Private m_SuspenseCash As Diamond.Common.Objects.Accounting.SuspenseAccountCash
    Public Property SuspenseCash() As Diamond.Common.Objects.Accounting.SuspenseAccountCash
      Get
        ' The getter creates an empty SuspenseAccountCash on first read, so callers and the
        ' service can set its members without a null check. On the receiver, a missing element
        ' leaves the field Nothing until this getter fills it in.
        If m_SuspenseCash Is Nothing Then
          m_SuspenseCash = New Diamond.Common.Objects.Accounting.SuspenseAccountCash
        End If

        Return m_SuspenseCash
      End Get
      Set(ByVal value As Diamond.Common.Objects.Accounting.SuspenseAccountCash)
        m_SuspenseCash = value
      End Set
    End Property
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="ApplySuspenseCash.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.ApplySuspenseCash.RequestData)
  End Class

  <MessageContract(WrapperName:="ApplySuspenseCash.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.ApplySuspenseCash.ResponseData)
  End Class
End Namespace
#End Region

#Region "BeginLockboxFileImport"
Namespace AccountingService.BeginLockboxFileImport
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' FileName names the lockbox file to import, in place of the content stream used by the
    ''' WithFileContent variant. The callbacks below keep it from being Nothing on either side
    ''' outside of serialization.
    ''' </summary>
    <DataMember(Name:="FileName", EmitDefaultValue:=False)> Private m_FileName As String
    Public Property FileName() As String
      Get
        Return m_FileName
      End Get
      Set(ByVal value As String)
        m_FileName = value
      End Set
    End Property
    <DataMember(Name:="CompanyLockbox", EmitDefaultValue:=False)> Private m_CompanyLockbox As Diamond.Common.StaticDataManager.Objects.SystemData.Accounting.CompanyLockbox
    Public Property CompanyLockbox() As Diamond.Common.StaticDataManager.Objects.SystemData.Accounting.CompanyLockbox
      Get
        Return m_CompanyLockbox
      End Get
      Set(ByVal value As Diamond.Common.StaticDataManager.Objects.SystemData.Accounting.CompanyLockbox)
        m_CompanyLockbox = value
      End Set
    End Property

    ''' <summary>
    ''' Before writing, a blank or whitespace-only name becomes Nothing, so EmitDefaultValue:=False
    ''' drops it from the message. For example, "   " is sent as no FileName element at all.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
    End Sub
    ''' <summary>
    ''' After writing, the sender's field is set back to String.Empty rather than left Nothing. The
    ''' sender's object therefore ends up holding "" even if it started with "   ", so the original
    ''' whitespace is not kept.
    ''' </summary>
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_FileName Is Nothing Then m_FileName = String.Empty
    End Sub
    ''' <summary>
    ''' On the receiver, an absent FileName deserializes as Nothing and is turned into String.Empty.
    ''' The service therefore always sees a non-null string, and "" means no usable name was sent.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If m_FileName Is Nothing Then m_FileName = String.Empty
    End Sub
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="BeginLockboxFileImport.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.BeginLockboxFileImport.RequestData)
  End Class

  <MessageContract(WrapperName:="BeginLockboxFileImport.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.BeginLockboxFileImport.ResponseData)
  End Class
End Namespace
#End Region

#Region "BeginPostPolicyPaymentsProcess"
Namespace AccountingService.BeginPostPolicyPaymentsProcess
  ''' <summary>
  ''' PayQueue is listed as a known type so the serializer can handle the PayQueue items inside
  ''' PayQueueRecords.
  ''' </summary>
  <DataContract, KnownType(GetType(Diamond.Common.Objects.Accounting.PayQueue))> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' The serializer reads the field directly, so a list whose getter was never called is still
    ''' Nothing and is omitted from the message.
    ''' </summary>
    <DataMember(Name:="PayQueueRecords", EmitDefaultValue:=False)> Private m_PayQueueRecords As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.PayQueue)
    Public Property PayQueueRecords() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.PayQueue)
      Get
        ' The first read of the property creates an empty collection, so callers can add records
        ' without creating the list first. On the receiver, a missing element yields an empty
        ' collection on the first read.
        If m_PayQueueRecords Is Nothing Then m_PayQueueRecords = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.PayQueue)
        Return m_PayQueueRecords
      End Get
      Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.PayQueue))
        m_PayQueueRecords = value
      End Set
    End Property

    ''' <summary>
    ''' LoadEODPayments and AgencyBillBatchPayment are flags sent only when True. When they are
    ''' False they are omitted and read back as False.
    ''' </summary>
    <DataMember(Name:="LoadEODPayments", EmitDefaultValue:=False)> Private m_LoadEODPayments As Boolean
    Public Property LoadEODPayments() As Boolean
      Get
        Return m_LoadEODPayments
      End Get
      Set(ByVal value As Boolean)
        m_LoadEODPayments = value
      End Set
    End Property

    <DataMember(Name:="AgencyBillBatchPayment", EmitDefaultValue:=False)> Private m_AgencyBillBatchPayment As Boolean
    Public Property AgencyBillBatchPayment() As Boolean
      Get
        Return m_AgencyBillBatchPayment
      End Get
      Set(ByVal value As Boolean)
        m_AgencyBillBatchPayment = value
      End Set
    End Property

    ''' <summary>
    ''' BatchTotal and Balance are passed as given. This class does not check them against the
    ''' records in PayQueueRecords. Each is omitted when 0 and reads back as 0.
    ''' </summary>
    <DataMember(Name:="BatchTotal", EmitDefaultValue:=False)> Private m_BatchTotal As Decimal
    Public Property BatchTotal() As Decimal
      Get
        Return m_BatchTotal
      End Get
      Set(ByVal value As Decimal)
        m_BatchTotal = value
      End Set
    End Property

    <DataMember(Name:="Balance", EmitDefaultValue:=False)> Private m_Balance As Decimal
    Public Property Balance() As Decimal
      Get
        Return m_Balance
      End Get
      Set(ByVal value As Decimal)
        m_Balance = value
      End Set
    End Property

    ''' <summary>
    ''' An unset StatementDate holds DateTime.MinValue, the default for DateTime, so it is omitted.
    ''' The service then reads DateTime.MinValue, which it must treat as no date supplied.
    ''' </summary>
    <DataMember(Name:="StatementDate", EmitDefaultValue:=False)> Private m_StatementDate As DateTime
    Public Property StatementDate() As DateTime
      Get
        Return m_StatementDate
      End Get
      Set(ByVal value As DateTime)
        m_StatementDate = value
      End Set
    End Property

    ''' <summary>
    ''' AgencyId is omitted when 0, like every Integer member here.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
    Public Property AgencyId() As Integer
      Get
        Return m_AgencyId
      End Get
      Set(value As Integer)
        m_AgencyId = value
      End Set
    End Property

    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    ''' <summary>
    ''' The reply returns a process-log id and a batch id. Each reads 0 when the service did not set
    ''' it, because 0 is never written to the message.
    ''' </summary>
    <DataMember(Name:="GenericProcessLogId", EmitDefaultValue:=False)> Private m_GenericProcessLogId As Integer
    Public Property GenericProcessLogId() As Integer
      Get
        Return m_GenericProcessLogId
      End Get
      Set(ByVal value As Integer)
        m_GenericProcessLogId = value
      End Set
    End Property

    <DataMember(Name:="AccountingBatchId", EmitDefaultValue:=False)> Private m_AccountingBatchId As Integer
    Public Property AccountingBatchId() As Integer
      Get
        Return m_AccountingBatchId
      End Get
      Set(value As Integer)
        m_AccountingBatchId = value
      End Set
    End Property

    ''' <summary>
    ''' This operation reports its result as OperationSuccessful rather than Success, so callers
    ''' must read this property name. False is sent as an absent element.
    ''' </summary>
    <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean
    Public Property OperationSuccessful() As Boolean
      Get
        Return m_OperationSuccessful
      End Get
      Set(ByVal value As Boolean)
        m_OperationSuccessful = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="BeginPostPolicyPaymentsProcess.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.BeginPostPolicyPaymentsProcess.RequestData)
  End Class

  <MessageContract(WrapperName:="BeginPostPolicyPaymentsProcess.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.BeginPostPolicyPaymentsProcess.ResponseData)
  End Class
End Namespace
#End Region

#Region "CreateGLFileXML"
Namespace AccountingService.CreateGLFileXML
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' Month accepts any Integer: this class performs no 1 to 12 check. A 0 is omitted and reads
    ''' back as 0.
    ''' </summary>
    <DataMember(Name:="Month", EmitDefaultValue:=False)> Private m_Month As Integer
    Public Property Month() As Integer
      Get
        Return m_Month
      End Get
      Set(ByVal value As Integer)
        m_Month = value
      End Set
    End Property

    <DataMember(Name:="Year", EmitDefaultValue:=False)> Private m_Year As Integer
    Public Property Year() As Integer
      Get
        Return m_Year
      End Get
      Set(ByVal value As Integer)
        m_Year = value
      End Set
    End Property

  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal value As Boolean)
        m_Success = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="CreateGLFileXML.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.CreateGLFileXML.RequestData)
  End Class

  <MessageContract(WrapperName:="CreateGLFileXML.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.CreateGLFileXML.ResponseData)
  End Class
End Namespace
#End Region

#Region "DeleteAgencyPayments"
Namespace AccountingService.DeleteAgencyPayments
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' The delete request takes the same single queue id as AddAgencyPayments's request.
    ''' </summary>
    <DataMember(Name:="AccountingAgencyPayQueueId", EmitDefaultValue:=False)> Private m_AccountingAgencyPayQueueId As Integer
    Public Property AccountingAgencyPayQueueId() As Integer
      Get
        Return m_AccountingAgencyPayQueueId
      End Get
      Set(ByVal value As Integer)
        m_AccountingAgencyPayQueueId = value
      End Set
    End Property

  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    ''' <summary>
    ''' Deletion reports its result as OperationSuccessful, unlike the PaymentsDeletedStatus flag in
    ''' AddAgencyPayments's reply.
    ''' </summary>
    <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean
    Public Property OperationSuccessful() As Boolean
      Get
        Return m_OperationSuccessful
      End Get
      Set(ByVal value As Boolean)
        m_OperationSuccessful = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="DeleteAgencyPayments.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.DeleteAgencyPayments.RequestData)
  End Class

  <MessageContract(WrapperName:="DeleteAgencyPayments.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.DeleteAgencyPayments.ResponseData)
  End Class
End Namespace
#End Region

#Region "DeleteAgencyReceipts"
Namespace AccountingService.DeleteAgencyReceipts
  <DataContract()> _
  Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' The inputs mirror AddAgencyReceipts's request: a receipt id plus NameId and AddressId. Here
    ''' the backing field's name matches its wire name.
    ''' </summary>
    <DataMember(Name:="AccountingAgencyReceiptId", EmitDefaultValue:=False)> Private m_AccountingAgencyReceiptId As Integer
    Public Property AccountingAgencyReceiptId() As Integer
      Get
        Return m_AccountingAgencyReceiptId
      End Get
      Set(ByVal value As Integer)
        m_AccountingAgencyReceiptId = value
      End Set
    End Property

    <DataMember(Name:="NameId", EmitDefaultValue:=False)> Private m_NameId As Integer
    Public Property NameId() As Integer
      Get
        Return m_NameId
      End Get
      Set(ByVal value As Integer)
        m_NameId = value
      End Set
    End Property
    <DataMember(Name:="AddressId", EmitDefaultValue:=False)> Private m_AddressId As Integer
    Public Property AddressId() As Integer
      Get
        Return m_AddressId
      End Get
      Set(ByVal value As Integer)
        m_AddressId = value
      End Set
    End Property
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    ''' <summary>
    ''' As elsewhere, a False result arrives as an absent element and reads as False.
    ''' </summary>
    <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean
    Public Property OperationSuccessful() As Boolean
      Get
        Return m_OperationSuccessful
      End Get
      Set(ByVal value As Boolean)
        m_OperationSuccessful = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="DeleteAgencyReceipts.Request")> _
  Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of Messages.AccountingService.DeleteAgencyReceipts.RequestData)
  End Class

  <MessageContract(WrapperName:="DeleteAgencyReceipts.Response")> _
  Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of Messages.AccountingService.DeleteAgencyReceipts.ResponseData)
  End Class
End Namespace
#End Region
