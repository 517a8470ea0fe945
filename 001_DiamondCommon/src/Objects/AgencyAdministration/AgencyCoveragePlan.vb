' Describes a coverage plan for an agency and a set of agency-wide defaults, both serializable
' objects built on InsObject. AgencyCoveragePlan carries ids, a status, a description and a
' collection of AgencyCoveragePlanDetail rows. That collection is created on first read and is
' also exposed by name, with a getter and setter pair, through the Children override.
' AgencyDefault groups four nested objects, each created on first read, plus an integer and four
' Boolean flags, and registers the nested objects through its own Children override. Description
' follows the blank-to-Nothing-and-back pattern around serialization.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.AgencyAdministration

    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "CoveragePlan", "coverageplan_id", {"coverageplan_id"})>
    Partial Public Class AgencyCoveragePlan
        Inherits InsObject

        ''' <summary>
        ''' Integer ids and PlanStatus equal to 0 are not written because EmitDefaultValue is False,
        ''' and a reader that finds them absent leaves them 0, so 0 and missing cannot be told apart
        ''' after a round trip.
        ''' </summary>
        <DataField("coverageplan_id")> <DataMember(Name:="CoveragePlanId", EmitDefaultValue:=False)> Protected m_CoveragePlanId As Integer
        Public Property CoveragePlanId() As Integer
            Get
                Return m_CoveragePlanId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CoveragePlanId, Value, "CoveragePlanId", True)
            End Set
        End Property

        <DataField("version_id")> <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_VersionId, Value, "VersionId", True)
            End Set
        End Property

        <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        <DataField("agency_id")> <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        <DataField("plan_status")> <DataMember(Name:="PlanStatus", EmitDefaultValue:=False)> Private m_PlanStatus As Integer
        Public Property PlanStatus() As Integer
            Get
                Return m_PlanStatus
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PlanStatus, Value, "PlanStatus", True)
            End Set
        End Property

        <DataField("lob_id")> <DataMember(Name:="LobId", EmitDefaultValue:=False)> Private m_LobId As Integer
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LobId, Value, "LobId", True)
            End Set
        End Property

        ''' <summary>
        ''' The first read while the field is Nothing creates an empty collection and stores it
        ''' straight into the field rather than through SetFieldValue, so callers can add details
        ''' without a null check. Reading the property is therefore enough to make the collection
        ''' exist and be serialized as an empty list.
        ''' </summary>
        Public Property CoveragePlanDetails() As InsCollection(Of AgencyCoveragePlanDetail)
            Get
                If m_CoveragePlanDetails Is Nothing Then m_CoveragePlanDetails = New InsCollection(Of AgencyCoveragePlanDetail)
                Return m_CoveragePlanDetails
            End Get
            Set(ByVal Value As InsCollection(Of AgencyCoveragePlanDetail))
                ' This setter passes False as the last argument to SetFieldValue, where the scalar
                ' setters pass True.
                SetFieldValue(m_CoveragePlanDetails, Value, "CoveragePlanDetails", False)
            End Set
        End Property

        Public Sub New()
            m_Description = String.Empty
        End Sub
        ''' <summary>
        ''' m_Children is NonSerialized and has no DataMember, so it is never part of either
        ''' serialized form and is rebuilt by the Children getter when next read after
        ''' deserialization.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of AgencyCoveragePlan)
        ''' <summary>
        ''' The wire name sits on the field, not the property, so if nobody has read
        ''' CoveragePlanDetails serialization sees Nothing and omits the member; after deserializing
        ''' such data the getter supplies an empty collection.
        ''' </summary>
        <DataMember(Name:="CoveragePlanDetails", EmitDefaultValue:=False)>
        Private m_CoveragePlanDetails As InsCollection(Of AgencyCoveragePlanDetail)
        Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance: the first read wraps the base class's Children and adds
                ' the CoveragePlanDetails entry, and later reads return the same object. The
                ' entry's getter lambda goes through the property, so calling it also creates the
                ' empty collection.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of AgencyCoveragePlan)(MyBase.Children)
                    m_Children.Add("CoveragePlanDetails", Function(x) x.CoveragePlanDetails, Sub(x, y) x.CoveragePlanDetails = y)
                End If
                Return m_Children
            End Get
        End Property
        ''' <summary>
        ''' Convert "" to null, so no value is serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace-only descriptions count as blank too; for example " " is written as
            ' absent and comes back from OnSerializedMethod as String.Empty.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub
        ''' <summary>
        ''' Convert null to "", so no value isn't serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
        ''' <summary>
        ''' Convert missing value to "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Needed because deserialization skips the constructor, which is where m_Description
            ' would otherwise get String.Empty.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
    End Class

    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyDefault
        Inherits InsObject

        ''' <summary>
        ''' Each nested default object has its DataMember on the field and is omitted while the
        ''' field is Nothing, which holds until the property is first read or set; unlike the
        ''' neighbouring classes, AgencyDefault has no DataField or DataTable attributes.
        ''' </summary>
        <DataMember(Name:="BillMethod", EmitDefaultValue:=False)> Protected m_BillMethod As BillMethods
        Public Property BillMethod() As BillMethods
            Get
                ' On first read a new BillMethods is created and ResetIsChanged is called on it
                ' before it is stored directly in the field, bypassing SetFieldValue; PrinterType,
                ' PolicyIssuanceAction and PrintLocation follow the same steps.
                If m_BillMethod Is Nothing Then
                    m_BillMethod = New BillMethods
                    m_BillMethod.ResetIsChanged()
                End If
                Return m_BillMethod
            End Get
            Set(value As BillMethods)
                SetFieldValue(m_BillMethod, value, "BillMethod", False)
            End Set
        End Property

        <DataMember(Name:="PrinterType", EmitDefaultValue:=False)> Protected m_PrinterType As PrinterTypes
        Public Property PrinterType() As PrinterTypes
            Get
                If m_PrinterType Is Nothing Then
                    m_PrinterType = New PrinterTypes
                    m_PrinterType.ResetIsChanged()
                End If
                Return m_PrinterType
            End Get
            Set(value As PrinterTypes)
                ' Unlike the other three nested-object setters, this one passes True as the last
                ' argument to SetFieldValue.
                SetFieldValue(m_PrinterType, value, "PrinterType", True)
            End Set
        End Property

        <DataMember(Name:="PolicyIssuanceAction", EmitDefaultValue:=False)> Protected m_PolicyIssuanceAction As PolicyIssuanceActions
        Public Property PolicyIssuanceAction() As PolicyIssuanceActions
            Get
                If m_PolicyIssuanceAction Is Nothing Then
                    m_PolicyIssuanceAction = New PolicyIssuanceActions
                    m_PolicyIssuanceAction.ResetIsChanged()
                End If
                Return m_PolicyIssuanceAction
            End Get
            Set(value As PolicyIssuanceActions)
                SetFieldValue(m_PolicyIssuanceAction, value, "PolicyIssuanceAction", False)
            End Set
        End Property

        <DataMember(Name:="PrintLocation", EmitDefaultValue:=False)> Protected m_PrintLocation As PrintLocation
        Public Property PrintLocation() As PrintLocation
            Get
                If m_PrintLocation Is Nothing Then
                    m_PrintLocation = New PrintLocation
                    m_PrintLocation.ResetIsChanged()
                End If
                Return m_PrintLocation
            End Get
            Set(value As PrintLocation)
                SetFieldValue(m_PrintLocation, value, "PrintLocation", False)
            End Set
        End Property

        ''' <summary>
        ''' An action type of 0 and any flag left False are not emitted; on deserialization they
        ''' stay at those defaults.
        ''' </summary>
        <DataMember(Name:="QuickLookupWebUIDefaultActionType", EmitDefaultValue:=False)> Private m_QuickLookupWebUIDefaultActionType As Integer
        Public Property QuickLookupWebUIDefaultActionType() As Integer
            Get
                Return m_QuickLookupWebUIDefaultActionType
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_QuickLookupWebUIDefaultActionType, Value, "QuickLookupWebUIDefaultActionType", True)
            End Set
        End Property

        <DataMember(Name:="DisplayAtIssueAgencyCopy", EmitDefaultValue:=False)> Private m_DisplayAtIssueAgencyCopy As Boolean
        Public Property DisplayAtIssueAgencyCopy() As Boolean
            Get
                Return m_DisplayAtIssueAgencyCopy
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_DisplayAtIssueAgencyCopy, Value, "DisplayAtIssueAgencyCopy", True)
            End Set
        End Property

        <DataMember(Name:="DisplayAtIssueMemoCopy", EmitDefaultValue:=False)> Private m_DisplayAtIssueMemoCopy As Boolean
        Public Property DisplayAtIssueMemoCopy() As Boolean
            Get
                Return m_DisplayAtIssueMemoCopy
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_DisplayAtIssueMemoCopy, Value, "DisplayAtIssueMemoCopy", True)
            End Set
        End Property

        <DataMember(Name:="DisplayAtIssueConfirmation", EmitDefaultValue:=False)> Private m_DisplayAtIssueConfirmation As Boolean
        Public Property DisplayAtIssueConfirmation() As Boolean
            Get
                Return m_DisplayAtIssueConfirmation
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_DisplayAtIssueConfirmation, Value, "DisplayAtIssueConfirmation", True)
            End Set
        End Property

        <DataMember(Name:="BillingDetailActivitySortDescending", EmitDefaultValue:=False)> Private m_BillingDetailActivitySortDescending As Boolean
        Public Property BillingDetailActivitySortDescending() As Boolean
            Get
                Return m_BillingDetailActivitySortDescending
            End Get
            Set(ByVal Value As Boolean)
                ' This setter writes the field directly instead of calling SetFieldValue, so none
                ' of that method's handling applies when the flag changes.
                m_BillingDetailActivitySortDescending = Value
            End Set
        End Property

        Public Sub New()

        End Sub

        <NonSerialized()> Private m_Children As Children(Of AgencyDefault)
        Overrides ReadOnly Property Children() As Children
            Get
                ' Built on first read from the base Children; each of the four getter lambdas
                ' reads through its property, so calling one creates that nested default if it is
                ' still Nothing.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of AgencyDefault)(MyBase.Children)
                    m_Children.Add("BillMethod", Function(x) x.BillMethod, Sub(x, y) x.BillMethod = y)
                    m_Children.Add("PrinterType", Function(x) x.PrinterType, Sub(x, y) x.PrinterType = y)
                    m_Children.Add("PolicyIssuanceAction", Function(x) x.PolicyIssuanceAction, Sub(x, y) x.PolicyIssuanceAction = y)
                    m_Children.Add("PrintLocation", Function(x) x.PrintLocation, Sub(x, y) x.PrintLocation = y)
                End If
                Return m_Children
            End Get
        End Property

    End Class

End Namespace
