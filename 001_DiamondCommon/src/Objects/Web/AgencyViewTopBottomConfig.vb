' Holds one top or bottom display configuration for an agency view: a set of Boolean show flags
' plus the ids and keys that tie the record to a web version. The class maps its fields to table
' columns through DataField attributes and to a data contract through DataMember attributes, and
' routes every property write through the base class's SetFieldValue helpers rather than assigning
' fields directly. Compare and IsEqualTo both read nine of the show flags (every flag except
' ShowDocumentLibraryOnQuoteButton) to detect differences against another instance. ToXml picks
' the top or bottom element name and delegates to ToXElement, which writes those flags as
' attributes only when asked for composer output.
Imports System.Runtime.Serialization
Imports System.Xml.Linq
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Composer.Objects.Web
Imports Diamond.Common.Objects
Imports Ralrolor.RuleEngine.Common

Namespace Objects.Web

    <Serializable()> _
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Diamond.Common.Attributes.Table("Connection_Diamond", "WebVersionControllerVerticalConfig", Nothing, "cx.WebVersionControllerVerticalConfig", "WebVersionControllerVerticalConfig", New String() {
                                 "webversion_id", "webversioncontrollerverticalconfig_id"})> _
    Public Class AgencyViewTopBottomConfig : Inherits ComponentBase

        ''' <summary>
        ''' Leaves every flag at the Boolean default of False and every id and key at zero.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Sets six flags straight into their fields, without going through the property setters,
        ''' so the SetFieldValue helpers are not called during construction. ShowTabs is set only
        ''' when showTabs is True, and ShowTransactionDates, ShowCancelReinstatementQuoteButton,
        ''' ShowDocumentLibraryOnQuoteButton and IsTop stay False.
        ''' </summary>
        Public Sub New(ByVal showTabs As Boolean)
            ' Runs the parameterless constructor first, so anything added there also applies to
            ' this overload.
            Me.New()
            Me.m_ShowPolicyNav = True
            Me.m_ShowCancelQuoteButton = True
            Me.m_ShowQuoteSection = True
            Me.m_ShowNavButtons = True
            Me.m_ShowPolicyInfo = True
            Me.m_ShowFinalizeButtonOnReinstatement = True
            If showTabs Then
                Me.m_ShowTabs = True
            End If
        End Sub


#Region "Properties"

        ''' <summary>
        ''' Carries a DataMember but no DataField, so it takes part in serialization but has no
        ''' column mapping here.
        ''' </summary>
        <DataMember(Name:="CheckInNum", EmitDefaultValue:=False)> Protected m_CheckInNum As Integer
        ''' <summary>
        ''' EmitDefaultValue False means the data contract serializer omits these members when they
        ''' hold 0 or False. A False flag therefore never appears in serialized output and comes
        ''' back as False on deserialization.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("webversion_id")> <DataMember(Name:="WebVersionId", EmitDefaultValue:=False)> Protected m_WebVersionId As Integer
        <Diamond.Common.Attributes.DataField("webversioncontrollerverticalconfig_id")> <DataMember(Name:="WebVersionControllerVerticalConfigId", EmitDefaultValue:=False)> Protected m_WebVersionControllerVerticalConfigId As Integer
        <Diamond.Common.Attributes.DataField("webversioncontrollerverticalconfig_key")> <DataMember(Name:="WebVersionControllerVerticalConfigKey", EmitDefaultValue:=False)> Protected m_WebVersionControllerVerticalConfigKey As Integer
        <Diamond.Common.Attributes.DataField("webversionworkspace_key", True)> <DataMember(Name:="WebVersionWorkspaceKey", EmitDefaultValue:=False)> Protected m_WebVersionWorkspaceKey As Integer
        <Diamond.Common.Attributes.DataField("is_top")> <DataMember(Name:="IsTop", EmitDefaultValue:=False)> Protected m_IsTop As Boolean
        <Diamond.Common.Attributes.DataField("show_policy_nav")> <DataMember(Name:="ShowPolicyNav", EmitDefaultValue:=False)> Protected m_ShowPolicyNav As Boolean
        <Diamond.Common.Attributes.DataField("show_policy_info")> <DataMember(Name:="ShowPolicyInfo", EmitDefaultValue:=False)> Protected m_ShowPolicyInfo As Boolean
        <Diamond.Common.Attributes.DataField("show_nav_buttons")> <DataMember(Name:="ShowNavButtons", EmitDefaultValue:=False)> Protected m_ShowNavButtons As Boolean
        <Diamond.Common.Attributes.DataField("show_tabs")> <DataMember(Name:="ShowTabs", EmitDefaultValue:=False)> Protected m_ShowTabs As Boolean
        <Diamond.Common.Attributes.DataField("show_quote_section")> <DataMember(Name:="ShowQuoteSection", EmitDefaultValue:=False)> Protected m_ShowQuoteSection As Boolean
        ''' <summary>
        ''' Unlike the neighbouring flags, this field has no DataField attribute, so it is
        ''' serialized but not mapped to a column.
        ''' </summary>
        <DataMember(Name:="ShowTransactionDates", EmitDefaultValue:=False)> Protected m_ShowTransactionDates As Boolean

        <Diamond.Common.Attributes.DataField("show_cancel_quote_button")> <DataMember(Name:="ShowCancelQuoteButton", EmitDefaultValue:=False)> Protected m_ShowCancelQuoteButton As Boolean
        <Diamond.Common.Attributes.DataField("show_cancel_reinstatement_quote_button")> <DataMember(Name:="ShowCancelReinstatementQuoteButton", EmitDefaultValue:=False)> Protected m_ShowCancelReinstatementQuoteButton As Boolean

        <Diamond.Common.Attributes.DataField("show_finalize_button_on_reinstatement")> <DataMember(Name:="ShowFinalizeButtonOnReinstatement", EmitDefaultValue:=False)> Protected m_ShowFinalizeButtonOnReinstatement As Boolean
        ''' <summary>
        ''' This flag is left out of Compare, IsEqualTo and ToXElement, so a difference only here is
        ''' neither reported nor written to composer XML.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("show_document_library_on_quote_button")> <DataMember(Name:="ShowDocumentLibraryOnQuoteButton", EmitDefaultValue:=False)> Protected m_ShowDocumentLibraryOnQuoteButton As Boolean


        Public Overrides Property CheckInNum() As Integer
            Get
                Return Me.m_CheckInNum
            End Get
            Set(ByVal value As Integer)
                ' The id, key, IsTop and CheckInNum setters use SetFieldValue2 with an extra True
                ' argument, while the Show flag setters below use SetFieldValue.
                Me.SetFieldValue2(Of Integer)(Me.m_CheckInNum, value, "CheckInNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Aliases WebVersionControllerVerticalConfigId, so reading or writing ComponentId goes
        ''' through that property's getter and SetFieldValue2 setter and shares its field.
        ''' </summary>
        Public Overrides Property ComponentId() As Integer
            Get
                Return Me.WebVersionControllerVerticalConfigId
            End Get
            Set(ByVal value As Integer)
                Me.WebVersionControllerVerticalConfigId = value
            End Set
        End Property

        Public Property WebVersionId() As Integer
            Get
                Return Me.m_WebVersionId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_WebVersionId, value, "WebVersionId", True)
            End Set
        End Property

        Public Property WebVersionControllerVerticalConfigId() As Integer
            Get
                Return Me.m_WebVersionControllerVerticalConfigId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_WebVersionControllerVerticalConfigId, value, "WebVersionControllerVerticalConfigId", True)
            End Set
        End Property

        Public Property WebVersionControllerVerticalConfigKey() As Integer
            Get
                Return Me.m_WebVersionControllerVerticalConfigKey
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_WebVersionControllerVerticalConfigKey, value, "WebVersionControllerVerticalConfigKey", True)
            End Set
        End Property

        Public Property WebVersionWorkspaceKey() As Integer
            Get
                Return Me.m_WebVersionWorkspaceKey
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue2(Of Integer)(Me.m_WebVersionWorkspaceKey, value, "WebVersionWorkspaceKey", True)
            End Set
        End Property

        Public Property IsTop() As Boolean
            Get
                Return Me.m_IsTop
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue2(Of Boolean)(Me.m_IsTop, value, "IsTop", True)
            End Set
        End Property

        ''' <summary>
        ''' The DefaultValue attributes declare True for most flags. The parameterless constructor
        ''' still starts every flag at False, so these attributes describe metadata, not the initial
        ''' field values.
        ''' </summary>
        <System.ComponentModel.DefaultValue(True)> Public Property ShowPolicyNav() As Boolean
            Get
                Return Me.m_ShowPolicyNav
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowPolicyNav, value, "ShowPolicyNav")
            End Set
        End Property

        <System.ComponentModel.DefaultValue(True)> Public Property ShowPolicyInfo() As Boolean
            Get
                Return Me.m_ShowPolicyInfo
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowPolicyInfo, value, "ShowPolicyInfo")
            End Set
        End Property

        <System.ComponentModel.DefaultValue(True)> Public Property ShowNavButtons() As Boolean
            Get
                Return Me.m_ShowNavButtons
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowNavButtons, value, "ShowNavButtons")
            End Set
        End Property

        <System.ComponentModel.DefaultValue(True)> Public Property ShowTabs() As Boolean
            Get
                Return Me.m_ShowTabs
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowTabs, value, "ShowTabs")
            End Set
        End Property

        <System.ComponentModel.DefaultValue(True)> Public Property ShowQuoteSection() As Boolean
            Get
                Return Me.m_ShowQuoteSection
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowQuoteSection, value, "ShowQuoteSection")
            End Set
        End Property

        <System.ComponentModel.DefaultValue(True)> Public Property ShowTransactionDates() As Boolean
            Get
                Return Me.m_ShowTransactionDates
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowTransactionDates, value, "ShowTransactionDates")
            End Set
        End Property


        <System.ComponentModel.DefaultValue(True)> Public Property ShowCancelQuoteButton() As Boolean
            Get
                Return Me.m_ShowCancelQuoteButton
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowCancelQuoteButton, value, "ShowCancelQuoteButton")
            End Set
        End Property


        <System.ComponentModel.DefaultValue(False)> Public Property ShowCancelReinstatementQuoteButton() As Boolean
            Get
                Return Me.m_ShowCancelReinstatementQuoteButton
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowCancelReinstatementQuoteButton, value, "ShowCancelReinstatementQuoteButton")
            End Set
        End Property

        <System.ComponentModel.DefaultValue(True)> Public Property ShowFinalizeButtonOnReinstatement() As Boolean
            Get
                Return Me.m_ShowFinalizeButtonOnReinstatement
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowFinalizeButtonOnReinstatement, value, "ShowFinalizeButtonOnReinstatement")
            End Set
        End Property

        <System.ComponentModel.DefaultValue(True)> Public Property ShowDocumentLibraryOnQuoteButton() As Boolean
            Get
                Return Me.m_ShowDocumentLibraryOnQuoteButton
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ShowDocumentLibraryOnQuoteButton, value, "ShowDocumentLibraryOnQuoteButton")
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Builds one change entry for each of nine flags whose value differs from the other
        ''' instance, checked in a fixed order with sequence numbers 1 through 9. Each message and
        ''' value come from this instance, not the other. For example, with Me.ShowTabs False and
        ''' other.ShowTabs True, the only entry gets "show tabs has been set to False", key
        ''' "ShowTabs", value False and number 4. Passing Nothing throws a NullReferenceException at
        ''' the first property read.
        ''' </summary>
        Function Compare(otherAgencyTopBottomViewConfig As AgencyViewTopBottomConfig) As List(Of Ralrolor.RuleEngine.Common.ComponentChanges)

            ' Stays empty when all nine flags match, so callers get an empty list rather than
            ' Nothing.
            Dim lCollOfComponentChanges As New List(Of Ralrolor.RuleEngine.Common.ComponentChanges)

            If (Not Me.ShowPolicyNav = otherAgencyTopBottomViewConfig.ShowPolicyNav) Then
                ' Concatenating a Boolean onto a string yields "True" or "False", so the message
                ' text ends with the literal value.
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(lCollOfComponentChanges, "show policy navigation has been set to " & Me.ShowPolicyNav, "ShowPolicyNav", Me.ShowPolicyNav, 1, Nothing, 0)
            End If
            If (Not Me.ShowPolicyInfo = otherAgencyTopBottomViewConfig.ShowPolicyInfo) Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(lCollOfComponentChanges, "show policy info has been set to " & Me.ShowPolicyInfo, "ShowPolicyInfo", Me.ShowPolicyInfo, 2, Nothing, 0)
            End If
            If (Not Me.ShowNavButtons = otherAgencyTopBottomViewConfig.ShowNavButtons) Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(lCollOfComponentChanges, "show navigation buttons has been set to " & Me.ShowNavButtons, "ShowNavButtons", Me.ShowNavButtons, 3, Nothing, 0)
            End If
            If (Not Me.ShowTabs = otherAgencyTopBottomViewConfig.ShowTabs) Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(lCollOfComponentChanges, "show tabs has been set to " & Me.ShowTabs, "ShowTabs", Me.ShowTabs, 4, Nothing, 0)
            End If
            If (Not Me.ShowCancelQuoteButton = otherAgencyTopBottomViewConfig.ShowCancelQuoteButton) Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(lCollOfComponentChanges, "show cancel quote button has been set to " & Me.ShowCancelQuoteButton, "ShowCancelQuoteButton", Me.ShowCancelQuoteButton, 5, Nothing, 0)
            End If
            If (Not Me.ShowCancelReinstatementQuoteButton = otherAgencyTopBottomViewConfig.ShowCancelReinstatementQuoteButton) Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(lCollOfComponentChanges, "show cancel reinstatement button has been set to " & Me.ShowCancelReinstatementQuoteButton, "ShowCancelReinstatementQuoteButton", Me.ShowCancelReinstatementQuoteButton, 6, Nothing, 0)
            End If
            ' The message text here speaks of quote type radio buttons while the key stays
            ' ShowQuoteSection. This flag is numbered 7, after the cancel buttons, even though the
            ' property is declared earlier.
            If (Not Me.ShowQuoteSection = otherAgencyTopBottomViewConfig.ShowQuoteSection) Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(lCollOfComponentChanges, "show quote type radio buttons has been set to " & Me.ShowQuoteSection, "ShowQuoteSection", Me.ShowQuoteSection, 7, Nothing, 0)
            End If
            If (Not Me.ShowTransactionDates = otherAgencyTopBottomViewConfig.ShowTransactionDates) Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(lCollOfComponentChanges, "show transaction dates has been set to " & Me.ShowTransactionDates, "ShowTransactionDates", Me.ShowTransactionDates, 8, Nothing, 0)
            End If
            If (Not Me.ShowFinalizeButtonOnReinstatement = otherAgencyTopBottomViewConfig.ShowFinalizeButtonOnReinstatement) Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(lCollOfComponentChanges, "show finalize button on reinstatement has been set to " & Me.ShowFinalizeButtonOnReinstatement, "ShowFinalizeButtonOnReinstatement", Me.ShowFinalizeButtonOnReinstatement, 9, Nothing, 0)
            End If

            Return lCollOfComponentChanges

        End Function

        ''' <summary>
        ''' Checks the same nine flags as Compare and ignores ids, keys, CheckInNum, IsTop and
        ''' ShowDocumentLibraryOnQuoteButton. Two configs for different web versions with matching
        ''' flags therefore count as equal.
        ''' </summary>
        Public Overloads Function IsEqualTo(ByVal other As AgencyViewTopBottomConfig) As Boolean
            Dim isEqual As Boolean = True

            ' AndAlso stops at the first mismatching flag. The empty Then branch means the match
            ' case simply falls through to return isEqual.
            If Me.ShowPolicyNav = other.ShowPolicyNav AndAlso Me.ShowPolicyInfo = other.ShowPolicyInfo AndAlso Me.ShowNavButtons = other.ShowNavButtons AndAlso Me.ShowQuoteSection = other.ShowQuoteSection AndAlso Me.ShowTransactionDates = other.ShowTransactionDates AndAlso Me.ShowCancelQuoteButton = other.ShowCancelQuoteButton AndAlso Me.ShowCancelReinstatementQuoteButton = other.ShowCancelReinstatementQuoteButton AndAlso Me.ShowTabs = other.ShowTabs AndAlso Me.ShowFinalizeButtonOnReinstatement = other.ShowFinalizeButtonOnReinstatement Then
            Else
                ' The only path that yields False; isEqual itself is never reassigned from True.
                Return False
            End If

            Return isEqual
        End Function

        ''' <summary>
        ''' Without fromComposer the result is an empty element that carries only the given name,
        ''' with no attributes or children.
        ''' </summary>
        Public Function ToXElement(ByVal XElementName As String, Optional ByVal fromComposer As Boolean = False) As XElement
            Dim returnXml As XElement = New XElement(XElementName)

            If fromComposer Then
                ' Collects attributes first and attaches them in a single call after all nine
                ' flags have been offered.
                Dim lAttColl As New WebAttributeDictionary

                ' Each call hands the helper this instance and a selector for one flag. The
                ' DefaultValue attributes on the properties are the only defaults declared in this
                ' class.
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowPolicyNav, lAttColl)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowPolicyInfo, lAttColl)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowNavButtons, lAttColl)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowQuoteSection, lAttColl)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowTransactionDates, lAttColl)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowCancelQuoteButton, lAttColl)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowCancelReinstatementQuoteButton, lAttColl)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowTabs, lAttColl)
                _Shared.AddAttributeIfPropertyIsNotDefault(Me, Function(x) x.ShowFinalizeButtonOnReinstatement, lAttColl)

                ' Adds the collected attributes to the new element; the second argument is passed
                ' as Nothing.
                returnXml.AddAttributes(lAttColl, Nothing)
            End If

            Return returnXml

        End Function

        ''' <summary>
        ''' The element name comes from the istop argument, not from the IsTop property, so the
        ''' caller must pass the matching value. For example, ToXml(True) yields an
        ''' AgencyViewTopConfig element even when IsTop is False.
        ''' </summary>
        Public Function ToXml(ByVal istop As Boolean, Optional ByVal fromComposer As Boolean = False) As String
            If istop Then
                ' ToString on the XElement returns the element's XML text, which is empty-bodied
                ' when fromComposer is False.
                Return Me.ToXElement("AgencyViewTopConfig", fromComposer).ToString
            Else
                Return Me.ToXElement("AgencyViewBottomConfig", fromComposer).ToString
            End If

        End Function

    End Class

End Namespace
