Imports Diamond.Common
Imports Diamond.Common.Enums.Web
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

''' <summary>
''' Each test loads a web version from VersionXml, a configuration tree of workflow, tab and
''' control, and then checks one part of it: editing controls and writing them back, rendering HTML
''' and embedded markup, availability by workflow type and dates, company/state/lob matching, agency
''' view settings, comparison of two versions, attribute rendering and triggers. Tests that need a
''' version go through LoadVersion, which parses a new object from the XML text each time, so edits
''' made in one test never reach another.
''' </summary>
Public Class WebTests

    ' One version of company 1, state 5, lob 7 for 2026 on site 3, with a Quote workflow (1) whose
    ' tab holds one configurable control (it has a Layout).
    Private Shared ReadOnly VersionXml As XElement =
        <WebVersion WebVersionId="12" Description="Auto" CompanyId="1" StateId="5" LobId="7"
            EffectiveDate="01/01/2026" ExpirationDate="12/31/2026" RenewalEffectiveDate="02/01/2026" SiteId="3">
            <AgencyViewConfig ShowSaveExitButton="true" PolicyBridgingTabStripIndex="2">
                <AgencyViewTopConfig ShowTabs="false"/>
            </AgencyViewConfig>
            <WebWorkflow WebWorkflowId="1" DisplayType="Tab" Description="Quote">
                <WebTab Title="Client">
                    <WebControl WebControlId="5" ConfigName="ClientInfo" Title="ClientInfo" AssemblyNamespace="Site.Controls">
                        <Layout changed="false"/>
                    </WebControl>
                </WebTab>
            </WebWorkflow>
        </WebVersion>

    Private Shared Function LoadVersion(Optional validation As DiamondValidation = Nothing) As WebVersion
        Dim version As New WebVersion
        ' When the caller passes no validation a new one is made, so callers that do not inspect
        ' load errors can omit it.
        version.Load(VersionXml.ToString(), If(validation, New DiamondValidation))
        Return version
    End Function

    <Fact>
    Public Sub LoadEditAndWriteWebVersion()
        Dim version As WebVersion = LoadVersion()
        Dim control As WebControl = version.Workflows(0).WebTabs(0).WebControls(0)

        ' Children are added under the configurable control, and the spans go under the div, so
        ' the written Layout reads div/span.
        Dim row As WebControl = control.AddChildWebControl("", "div")
        row.SetAttributeValue("class", "row")
        row.AddChildWebControl("", "span").SetAttributeValue("id", "name")
        row.AddChildWebControl("", "span").SetAttributeValue("id", "gone")
        Assert.True(control.RemoveChildWebControl("gone"))
        control.SetAttributeValue("CssClass", "client")
        ' The edits above are checked in the written XML below only after this call, so it must
        ' follow the last edit and come before ToXml.
        control.BuildConfigXml()

        ' Single also checks that the tab still holds exactly one control after the edits.
        Dim written As XElement = XElement.Parse(version.ToXml()).<WebWorkflow>.<WebTab>.<WebControl>.Single()
        Assert.Equal("ClientInfo", written.@ConfigName)
        Assert.Equal("client", written.@CssClass)
        ' Only one span is left under the div, the one with id name, because "gone" was removed.
        Assert.Equal("name", written.<Layout>.<div>.<span>.Single().@id)

        Dim markup As String = control.ToHtml()
        Assert.Contains("<div class=""row"">", markup)
        Assert.Contains("<span id=""name"">", markup)
        Assert.DoesNotContain("gone", markup)

        ' The register puts Site.Controls in the test assembly, which embeds ClientInfo's markup
        ' and layouts (tests/WebControls).
        control.WebRegisters.Add(New WebRegister("Diamond.Common.Tests", "Site.Controls", "uc"))
        ' Both are filled by GetMarkup through its ByRef parameters, so they start as Nothing.
        Dim baseLayout As XDocument = Nothing, languageLayouts As List(Of XElement) = Nothing
        Assert.True(control.HasMarkup())
        ' The markup, the base layout and the language layouts all come from the resources
        ' embedded in the assembly named by the register added above.
        Assert.Equal("<div id=""client"">Client</div>", control.GetMarkup(baseLayout, languageLayouts).Trim())
        Assert.Equal("client", baseLayout.Root.<div>.Single().@class)
        Assert.Equal("fr", languageLayouts.Single().@Language)
        ' A control with no register and an unknown name reports no markup.
        Assert.False(New WebControl("Diamond.Common.Tests", "Missing").HasMarkup())
    End Sub

    <Fact>
    Public Sub IsAvailableOnlyForConfiguredWorkflowType()
        Dim version As WebVersion = LoadVersion()
        ' March 2026 lies inside the version's effective and expiration dates of 1 January and 31
        ' December 2026.
        Dim startDate As New Date(2026, 3, 1), endDate As New Date(2026, 3, 31)

        Assert.True(version.IsAvailableForWorkflowTypeId(1, 5, 7, startDate, endDate, False, 3, WorkflowTypes.Quote))
        ' Only a Quote workflow (1) is configured, so Application is refused for the same dates.
        Assert.False(version.IsAvailableForWorkflowTypeId(1, 5, 7, startDate, endDate, False, 3, WorkflowTypes.Application))
        ' An end date of 31 January 2027 runs past the expiration date.
        Assert.False(version.IsAvailableForWorkflowTypeId(1, 5, 7, startDate, New Date(2027, 1, 31), False, 3, WorkflowTypes.Quote))
        ' Compared with the first call, only the flag, now True, and a start of 15 January differ;
        ' that start falls before the RenewalEffectiveDate of 1 February.
        Assert.False(version.IsAvailableForWorkflowTypeId(1, 5, 7, New Date(2026, 1, 15), endDate, True, 3, WorkflowTypes.Quote))
    End Sub

    <Fact>
    Public Sub WildcardConfigurationMatchesAnyCompanyOfItsLob()
        Dim version As WebVersion = LoadVersion()
        ' CompanyId -1 stands for any company in this configuration entry.
        version.Configurations = New InsCollection(Of WebVersionConfig) From {New WebVersionConfig With {.CompanyId = -1, .StateId = 5, .LobId = 7}}

        ' Company 3 and state 9 still match although the entry names state 5; only changing the
        ' lob to 8 makes the match fail.
        Assert.True(version.IsConfiguredForCompanyStateLob(3, 9, 7))
        Assert.False(version.IsConfiguredForCompanyStateLob(3, 9, 8))
    End Sub

    <Fact>
    Public Sub AgencyViewConfigIsReadFromVersionXml()
        Dim config As AgencyViewConfig = LoadVersion().AgencyViewConfig

        Assert.True(config.ShowSaveExitButton)
        Assert.Equal(2, config.PolicyBridgingTabStripIndex)
        Assert.False(config.AgencyViewTopConfig.ShowTabs)
    End Sub

    ' An agency view setting changed between two versions is among the returned changes.
    <Fact>
    Public Sub CompareReportsAgencyViewConfigChanges()
        Dim older As New WebVersion With {.WebVersionId = 4}
        Dim newer As New WebVersion With {.WebVersionId = 4}
        ' Negating the older value makes the two versions differ whatever the default is.
        newer.AgencyViewConfig.ShowCancelQuoteButton = Not older.AgencyViewConfig.ShowCancelQuoteButton
        ' The three lookups and the last argument are all empty, so only the list of changed
        ' properties is checked.
        Dim changes = newer.Compare(older, Function(id) "", Function(id) "", Function(id) "", "")
        Assert.Contains(changes, Function(c) c.PropertyChanged = "ShowCancelQuoteButton")
    End Sub

    <Fact>
    Public Sub InternalAttributeIsLeftOutOfMarkup()
        ' ConfigName is internal, so nothing is rendered for it.
        Assert.Equal(String.Empty, New WebAttribute("ConfigName", "ClientInfo").ToHtml("div"))
        ' The double quote is escaped as &quot; and the attribute gets a leading space.
        Assert.Equal(" class=""a&quot;b""", New WebAttribute("class", "a""b").ToHtml("div"))
        ' A Nothing value renders the bare attribute name.
        Assert.Equal(" disabled", New WebAttribute("disabled", Nothing).ToHtml("input"))
    End Sub

    <Fact>
    Public Sub TabWithTwoControlsLoadsBothAndRecordsOneError()
        ' Copying keeps the shared VersionXml unchanged for the other tests.
        Dim xml As XElement = New XElement(VersionXml)
        Dim tab As XElement = xml.<WebWorkflow>.<WebTab>.Single()
        ' The added control has the same WebControlId and ConfigName as the original.
        tab.Add(New XElement(tab.<WebControl>.Single()))
        Dim version As New WebVersion
        Dim validation As New DiamondValidation

        version.Load(xml.ToString(), validation)

        Assert.Equal(2, version.Workflows(0).WebTabs(0).WebControls.Count)
        ' Both controls are still loaded, yet exactly one validation item is recorded.
        Assert.Single(validation.ValidationItems)
    End Sub

    ' A trigger loads from its element and keeps its field alias once its properties are
    ' written into its attributes.
    <Fact>
    Public Sub WebTriggerLoadsAndKeepsItsFieldAlias()
        Dim trigger As New WebTrigger(<WebTrigger Title="CheckSameCustomer" WebTriggerType="AccountsChangeTrigger" State="IN"/>)
        ' FieldAliasName is checked only after the properties have been written into attributes.
        trigger.UpdateWebAttributesForObjectProperties()

        Assert.Equal("State", trigger.FieldAliasName)
        Assert.True(trigger.ValidNumberOfFieldAliasAttribute())
        Assert.Equal("State", trigger.GetFieldAliasWebAttribute().Name)
    End Sub

    ' A set ShowTransactionDates is written for the composer, the initial False is not.
    <Fact>
    Public Sub ComposerXmlKeepsShowTransactionDates()
        Assert.NotNull(New AgencyViewConfig With {.ShowTransactionDates = True}.ToXElement(True).@ShowTransactionDates)
        ' A new AgencyViewConfig has ShowTransactionDates False, which the composer XML leaves
        ' out.
        Assert.Null(New AgencyViewConfig().ToXElement(True).@ShowTransactionDates)
    End Sub

End Class
