' Wraps a policy transaction: a system date, a time string, the signed-on user id and the Policy
' object, plus collections of policy images, work flows and package parts. The Policy and
' collection getters never return Nothing; each creates an empty instance on first read. The
' Children property exposes those four members by name with getter and setter delegates, built
' once and cached. The serialization callbacks deal only with the Time string.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes
Imports Policy = Diamond.Common.Objects.Policy

Namespace Objects.Transactions
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Partial Public Class TransInfo
    Inherits InsPolicyObject
    <DataMember(Name:="SystemDate", EmitDefaultValue:=False)> Protected m_SystemDate As Date
    ''' <summary>
    ''' Unlike the other fields, m_Time has no initializer, so Time returns Nothing on a new
    ''' instance until it is set. Only a serialization or deserialization pass turns that Nothing
    ''' into String.Empty.
    ''' </summary>
    <DataMember(Name:="Time", EmitDefaultValue:=False)> Protected m_Time As String
    <DataField("signedonusers_id")> <DataMember(Name:="SignedonUsersId", EmitDefaultValue:=False)> Protected m_SignedonUsersId As Integer
    <DataMember(Name:="Policy", EmitDefaultValue:=False)> Protected m_Policy As Policy.Policy

    <NonSerialized()> Private m_Children As Children(Of TransInfo)
    <DataMember(Name:="PackageParts", EmitDefaultValue:=False)>
    Private m_PackageParts As InsCollection(Of Policy.PackagePart)
    <DataMember(Name:="PolicyImages", EmitDefaultValue:=False)>
    Private m_PolicyImages As InsCollection(Of Policy.Image)
    <DataMember(Name:="Workflows", EmitDefaultValue:=False)>
    Private m_Workflows As InsCollection(Of Workflow.Workflow)

    Public Property SystemDate() As Date
        Get
            Return m_SystemDate
        End Get
        Set(ByVal Value As Date)
            Me.SetFieldValue(m_SystemDate, Value, "SystemDate")
        End Set
    End Property
    Public Property Time() As String
        Get
            Return m_Time
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_Time, Value, "Time")
        End Set
    End Property

    Public Property SignedonUsersId As Integer
        Get
            Return m_SignedonUsersId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_SignedonUsersId, value, "SignedonUsersId")
        End Set
    End Property

    ''' <summary>
    ''' A freshly created Policy has ResetIsChanged called on it before it is returned, so its
    ''' changed state is reset before any caller sees it. It is stored straight into the field
    ''' rather than through SetFieldValue.
    ''' </summary>
    Public Property Policy() As Policy.Policy
        Get
            If m_Policy Is Nothing Then
                m_Policy = New Policy.Policy()
                m_Policy.ResetIsChanged()
            End If
            Return m_Policy
        End Get
        Set(ByVal Value As Policy.Policy)
            Me.SetFieldValue(m_Policy, Value, "Policy", False)
        End Set
    End Property

    ''' <summary>
    ''' This property is reserved for future use. It wil contain a list of Images for the policy
    ''' being created or updated with the transactions.
    ''' </summary> 
    Public Property PolicyImages() As InsCollection(Of Policy.Image)
        Get
            If m_PolicyImages Is Nothing Then m_PolicyImages = New InsCollection(Of Policy.Image)
            Return m_PolicyImages
        End Get
        Set(ByVal Value As InsCollection(Of Policy.Image))
            Me.SetFieldValue(m_PolicyImages, Value, "PolicyImages", False)
        End Set
    End Property

    Public Property Workflows() As InsCollection(Of Workflow.Workflow)
        Get
            If m_Workflows Is Nothing Then m_Workflows = New InsCollection(Of Workflow.Workflow)
            Return m_Workflows
        End Get
        Set(ByVal Value As InsCollection(Of Workflow.Workflow))
            Me.SetFieldValue(m_Workflows, Value, "Workflows", False)
        End Set
    End Property

    Public Property PackageParts() As InsCollection(Of Policy.PackagePart)
        Get
            If m_PackageParts Is Nothing Then m_PackageParts = New InsCollection(Of Policy.PackagePart)
            Return m_PackageParts
        End Get
        Set(ByVal Value As InsCollection(Of Policy.PackagePart))
            Me.SetFieldValue(m_PackageParts, Value, "PackageParts", False)
        End Set
    End Property

    ''' <summary>
    ''' The first call wraps the base Children and registers Policy and the three collections. The
    ''' getter lambdas use the lazy properties, so walking these children creates an empty Policy or
    ''' collection wherever the field was Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of TransInfo)(MyBase.Children)
                m_Children.Add(Of Policy.Policy)("Policy", Function(x) x.Policy, Sub(x, y) x.Policy = y)
                m_Children.Add(Of InsCollection(Of Policy.Image))("PolicyImages", Function(x) x.PolicyImages, Sub(x, y) x.PolicyImages = y)
                m_Children.Add(Of InsCollection(Of Workflow.Workflow))("Workflows", Function(x) x.Workflows, Sub(x, y) x.Workflows = y)
                m_Children.Add(Of InsCollection(Of Policy.PackagePart))("PackageParts", Function(x) x.PackageParts, Sub(x, y) x.PackageParts = y)
            End If
            Return m_Children
        End Get
    End Property


#Region "  XML Serialization  "
    ''' <summary>
    ''' A blank or whitespace-only Time becomes Nothing just before writing, so EmitDefaultValue
    ''' False leaves it out; OnSerializedMethod then sets it to String.Empty. For example, a Time
    ''' that was never set starts as Nothing, is omitted from the output, and is an empty string
    ''' afterwards.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Time) Then m_Time = Nothing
    End Sub
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Time Is Nothing Then m_Time = String.Empty
    End Sub
    ''' <summary>
    ''' Fills in String.Empty when the payload had no Time member, since the field has no
    ''' initializer of its own.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Time Is Nothing Then m_Time = String.Empty
    End Sub
#End Region

End Class
End Namespace
