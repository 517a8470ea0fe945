Imports System.IO
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports ScheduleRunner = Diamond.Common.Objects.ScheduleRunner
Imports SystemEmail = Diamond.Common.Objects.SystemEmail
Imports EmailAddressType = Diamond.Common.Enums.SystemEmail.AddressType
Imports PeriodType = Diamond.Common.Enums.EndOfPeriod.PeriodType
Imports ActionType = Diamond.Common.Enums.ScheduleRunner.AssociatedJobActionType
Imports CompletionStatus = Diamond.Common.Enums.Workflow.WorkflowCompletionStatus

''' <summary>
''' Domain objects outside Policy: scheduled jobs, system e-mail, end-of-period configuration, IP
''' restrictions, workflow status and task-grid settings, WCF settings read from rows, and the
''' data-contract round trip of the domain contracts.
''' </summary>
Public Class DomainTests

    ' Parameters stored by name; the EOP job keeps and clears its associated job ids.
    <Fact>
    Public Sub EopJobAssociatedJobIdsLiveInItsParameters()
        Dim job As New ScheduleRunner.EopJob()
        Assert.Equal(-1, job.GetAssociatedJobId(PeriodType.Month, ActionType.PreProcess))
        job.SetAssociatedJobId(PeriodType.Month, ActionType.PreProcess, 42)
        Assert.Equal(42, job.GetAssociatedJobId(PeriodType.Month, ActionType.PreProcess))
        Assert.Equal("42", job.GetParameterValue("END OF MONTH PRE-PROCESS JOB ID"))

        job.SetAssociatedJobId(PeriodType.Month, ActionType.PreProcess, 0)
        Assert.Equal(-1, job.GetAssociatedJobId(PeriodType.Month, ActionType.PreProcess))
        Assert.Equal(Diamond.Common.Enums.StatusCode.Deleted, job.Parameters.Single().StatusCode)
    End Sub

    <Fact>
    Public Sub SqlServerJobInitialPollIntervalFallsBackToPollInterval()
        Dim job As New ScheduleRunner.SQLServerJob()
        Assert.Equal(30, job.InitialPollInterval)
        job.PollInterval = 45
        Assert.Equal(45, job.InitialPollInterval)
    End Sub

    ' An error log job and a SQL Server job travel as jobs side by side, each as itself.
    <Fact>
    Public Sub ErrorLogJobTravelsBesideSqlServerJobAsItself()
        Dim serializer As New DataContractSerializer(GetType(ScheduleRunner.ServiceProcessJob), {GetType(ScheduleRunner.SQLServerJob), GetType(ScheduleRunner.ErrorLogJob)})
        Dim xml = InsObjectBase.ToDataContractXML(New ScheduleRunner.ErrorLogJob(), serializer)
        Assert.IsType(Of ScheduleRunner.ErrorLogJob)(InsObjectBase.FromDataContract(xml, serializer))
    End Sub

    Private Shared Function EmailConfiguration() As SystemEmail.Configuration
        Dim config As New SystemEmail.Configuration()
        config.SystemEmailTypeId = Diamond.Common.Enums.SystemEmail.SystemEmailType.EndOfPeriod
        config.SystemEmailServerListId = 1
        config.Description = "End of period notice"
        Dim toItem = SystemEmail.Extensions.Add(config.Addresses, "ops@example.com", EmailAddressType.To)
        toItem.SystemEmailTypeId = config.SystemEmailTypeId
        Return config
    End Function

    ' A configuration with a To and a From address is valid and reports its addresses.
    <Fact>
    Public Sub ConfigurationWithToAndFromIsValid()
        Dim config = EmailConfiguration()
        Dim fromItem = SystemEmail.Extensions.Add(config.Addresses, "noreply@example.com", EmailAddressType.From)
        fromItem.SystemEmailTypeId = config.SystemEmailTypeId
        Dim validation As New DiamondValidation()

        Assert.True(SystemEmail.Extensions.Validate(config, validation, ""))
        Assert.False(validation.HasAnyItems())
        Assert.Equal("noreply@example.com", config.FromAddress)
        Assert.Equal("ops@example.com", config.ToAddress)
    End Sub

    ' Rule: an e-mail configuration without a From address is refused.
    <Fact>
    Public Sub EmailConfigurationWithoutFromIsRefused()
        Dim config = EmailConfiguration()
        Dim validation As New DiamondValidation()

        Assert.False(SystemEmail.Extensions.Validate(config, validation, ""))
        Assert.Contains(validation.ValidationItems, Function(i) i.Message = "From email address is required.")
    End Sub

    ' An end-of-period configuration needs a name and a period type; IP text that does not
    ' parse reads as the empty address.
    <Fact>
    Public Sub EndOfPeriodConfigurationAndIPAddressRules()
        Dim config As New EndOfPeriod.Configuration()
        config.PeriodTypeId = PeriodType.Day
        Dim validation As New DiamondValidation()
        Assert.False(EndOfPeriod.Extensions.IsValid(config, validation))
        Assert.Equal("The configuration name is required.", validation.ValidationItems.Single().Message)
        config.Name = "Daily"
        Assert.True(EndOfPeriod.Extensions.IsValid(config, New DiamondValidation()))

        Assert.Equal(Net.IPAddress.Parse("10.1.2.3"), Administration.SecurityGroupIPAddressRestriction.ParseAddress("10.1.2.3"))
        Assert.True(Administration.SecurityGroupIPAddressRestriction.IsAddressEmpty("not an address"))
    End Sub

    ' An execution log is read and saved through the same connection as its detail rows.
    <Fact>
    Public Sub ExecutionLogUsesTheConnectionOfItsDetailRows()
        Dim connection = Function(t As Type) DirectCast(Attribute.GetCustomAttribute(t, GetType(Diamond.Common.Attributes.DataTableAttribute)), Diamond.Common.Attributes.DataTableAttribute).ConnectionName
        Assert.Equal(connection(GetType(EndOfPeriod.ExecutionLogDetail)), connection(GetType(EndOfPeriod.ExecutionLog)))
    End Sub

    Private Shared Function TaskDueOn10thEscalatedOn15th() As Workflow.Workflow
        Dim task As New Workflow.Workflow()
        task.DueDate = CType(#3/10/2025#, InsDateTime)
        task.EscalationDate = CType(#3/15/2025#, InsDateTime)
        Return task
    End Function

    ' Rule: an overdue task is marked overdue (status from the dates).
    <Fact>
    Public Sub OverdueTaskIsMarkedOverdue()
        Dim task = TaskDueOn10thEscalatedOn15th()
        task.SetWorkflowCompletionStatusId(#3/12/2025#)
        Assert.Equal(CompletionStatus.Overdue, task.WorkflowCompletionStatusId)
    End Sub

    <Fact>
    Public Sub CompletedAndEscalatedTasks()
        Dim task = TaskDueOn10thEscalatedOn15th()
        task.SetWorkflowCompletionStatusId(#3/16/2025#)
        Assert.Equal(CompletionStatus.Escalated, task.WorkflowCompletionStatusId)
        task.CompletedByUsersId = 7
        task.SetWorkflowCompletionStatusId(#3/16/2025#)
        Assert.Equal(CompletionStatus.Completed, task.WorkflowCompletionStatusId)
    End Sub

    ' Default task-grid columns missing from the user's settings are added hidden.
    <Fact>
    Public Sub MergeDefaultColumnsAddsMissingColumnsHidden()
        Dim settings As New Workflow.OpenTasksScreen.UserSettings()
        settings.Columns.Add(New Workflow.OpenTasksScreen.UserSettingsColumn() With {.WorkflowColumnId = 1, .Visible = True, .UserId = 5})
        Dim defaults As New InsCollection(Of Workflow.OpenTasksScreen.UserSettingsColumn)
        defaults.Add(New Workflow.OpenTasksScreen.UserSettingsColumn() With {.WorkflowColumnId = 1, .Visible = False})
        defaults.Add(New Workflow.OpenTasksScreen.UserSettingsColumn() With {.WorkflowColumnId = 2, .Visible = True})

        settings.MergeDefaultColumns(5, defaults)

        Assert.Equal(2, settings.Columns.Count)
        Dim added = settings.Columns.Single(Function(c) c.WorkflowColumnId = 2)
        Assert.True(settings.Columns.Single(Function(c) c.WorkflowColumnId = 1).Visible)
        Assert.False(added.Visible)
        Assert.Equal(5, added.UserId)
    End Sub

    ' WCF settings built from a DataRow; missing columns keep their defaults.
    <Fact>
    Public Sub WcfClientEndpointFromDataRow()
        Dim table As New System.Data.DataTable()
        table.Columns.Add("wcfclientendpoint_id", GetType(Integer))
        table.Columns.Add("name", GetType(String))
        table.Columns.Add("url_address", GetType(String))
        Dim row = table.Rows.Add(3, "Billing", "http://host/billing.svc")

        Dim endpoint As New WCF.WCFClientEndpoint(row)

        Assert.Equal("Endpoint(3): Name: Billing, Address: http://host/billing.svc", endpoint.ToString())
        Assert.Equal(0, endpoint.WCFBindingId)
    End Sub

    Private Shared ReadOnly DomainNamespaces As String() = {
        "Accounting", "Administration", "AgencyAdministration", "Attachments", "Billing", "Checks",
        "ClientInformation", "Commission", "Configuration", "ContactManagement", "CreditCard", "DMV",
        "EFT", "EndOfPeriod", "Entities", "ESignInterface", "FileManager", "Forms", "FraudPrevention",
        "GeoCode", "HLDIReporting", "Lookup", "Modifiers", "Notes", "OnReviewNotification",
        "PayrollDeduction", "Persistence", "Portal", "Printing", "Processes", "Reinsurance",
        "ScheduleImportExport", "ScheduleRunner", "Security", "SystemEmail", "Transactions", "WCF",
        "WCReporting", "Workflow", "WriteLetter"}

    Private Shared Iterator Function GetBaseTypes(ByVal contract As Type) As IEnumerable(Of Type)
        Dim level = contract.BaseType
        While level IsNot Nothing
            Yield level
            level = level.BaseType
        End While
    End Function

    ' Every data contract of these folders writes and reads back a new instance.
    <Fact>
    Public Sub DomainContractsRoundTrip()
        Dim failures As New List(Of String)
        For Each contract In GetType(InsObject).Assembly.GetTypes()
            If contract.IsAbstract OrElse contract.IsGenericTypeDefinition OrElse contract.Namespace Is Nothing Then Continue For
            Dim area = contract.Namespace.Replace("Diamond.Common.Objects.", "").Split("."c)(0)
            If Not contract.Namespace.StartsWith("Diamond.Common.Objects.") OrElse Not DomainNamespaces.Contains(area) Then Continue For
            If Not contract.IsDefined(GetType(DataContractAttribute), False) OrElse contract.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
            Dim instance As Object
            Try
                instance = Activator.CreateInstance(contract)
            Catch ex As Exception
                Continue For ' a constructor that needs a live environment is no contract fault
            End Try
            ' Mono writes an enum member even when it is EmitDefaultValue:=False and refuses a 0
            ' its enum does not define, so an unset enum member takes its enum's first value.
            For Each level In {contract}.Concat(GetBaseTypes(contract))
                For Each field In level.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly)
                    If field.FieldType.IsEnum AndAlso field.IsDefined(GetType(DataMemberAttribute), False) AndAlso
                       Not [Enum].IsDefined(field.FieldType, field.GetValue(instance)) AndAlso [Enum].GetValues(field.FieldType).Length > 0 Then
                        field.SetValue(instance, [Enum].GetValues(field.FieldType).GetValue(0))
                    End If
                Next
            Next
            Try
                Dim serializer As New DataContractSerializer(contract)
                Using stream As New MemoryStream()
                    serializer.WriteObject(stream, instance)
                    stream.Position = 0
                    Assert.IsType(contract, serializer.ReadObject(stream))
                End Using
            Catch ex As Exception
                failures.Add(contract.FullName & ": " & ex.Message)
            End Try
        Next
        Assert.True(failures.Count = 0, String.Join(Environment.NewLine, failures))
    End Sub

    ' Blank strings are sent as Nothing and read back as "", the sender keeps "".
    <Fact>
    Public Sub ContractRoundTripTurnsBlankStringsIntoEmpty()
        Dim parameter As New ScheduleRunner.ServiceProcessJobParameter("Job Name", Diamond.Common.Enums.DataType.VariableLengthCharacter, "   ")

        Dim copy = MessagesTests.RoundTrip(parameter)

        Assert.Equal("Job Name", copy.Name)
        Assert.Equal("", copy.Value)
        Assert.Equal("", parameter.Value)
    End Sub

    ' Clearing the payer of a queued payment clears its id too.
    <Fact>
    Public Sub PayQueueNameAndAddressCanBeCleared()
        Dim queue As New Accounting.PayQueue()
        queue.Name = New Name()
        queue.Address = New Address()

        queue.Name = Nothing
        queue.Address = Nothing

        Assert.Null(queue.Name)
        Assert.Equal(0, queue.NameId)
        Assert.Null(queue.Address)
        Assert.Equal(0, queue.AddressId)
    End Sub

    ' A child descriptor takes a value of a type derived from the child's type.
    <Fact>
    Public Sub ChildSetValueTakesADerivedChild()
        Dim queue As New Accounting.PayQueue()
        Dim entity As New ThirdParty.IIX.MVR.Entity()

        queue.Children.Single(Function(c) c.PropertyName = "Name").SetValue(queue, entity)

        Assert.Same(entity, queue.Name)
    End Sub

    ' An e-mail whose address was cleared reads as empty.
    <Fact>
    Public Sub EmailWithClearedAddressIsEmpty()
        Dim email As New ContactManagement.Email()
        email.Address = "someone@example.com"
        Assert.False(email.IsEmpty)

        email.Address = Nothing

        Assert.True(email.IsEmpty)
    End Sub

    ' The text DisplayNumber shows can be assigned back without changing the number.
    <Fact>
    Public Sub PhoneDisplayNumberWithExtensionRoundTrips()
        Dim phone As New ContactManagement.Phone()
        phone.Number = "5551234567"
        phone.Extension = 12
        Assert.Equal("(555)123-4567 Ext. 12", phone.DisplayNumber)

        phone.DisplayNumber = phone.DisplayNumber

        Assert.Equal("(555)123-4567", phone.Number)
        Assert.Equal(12, phone.Extension)
    End Sub

End Class
