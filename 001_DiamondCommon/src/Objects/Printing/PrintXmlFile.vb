Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Notes

Namespace Objects.Printing
''' <summary>
''' Serialized transfer object with no DataTable of its own; only DiamondVersion and
''' ExportStatusDate carry column names. Its DataMembers do not set EmitDefaultValue, so zeros,
''' False and Nothing are all written. There are no callbacks here turning Nothing into "".
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(Note))> _
<KnownType(GetType(PrintForm))> _
<KnownType(GetType(Policy.PolicyForms.PolicyFormView))> _
Public Class PrintXmlFile
    Inherits InsObject

#Region "Fields"

    ''' <summary>
    ''' AddedDate is a value type, so it can never hold Nothing; an unset instance carries
    ''' DateTime.MinValue, and that value is serialized like any other.
    ''' </summary>
    <DataMember(Name:="AddedDate")> _
    Protected m_AddedDate As DateTime

    <DataMember(Name:="RealTime")> _
    Protected m_RealTime As Boolean

    ''' <summary>
    ''' The Integer ids start at 0, and without EmitDefaultValue a 0 is written rather than left
    ''' out, so a reader of the output cannot tell an unset id from an explicit 0.
    ''' </summary>
    <DataMember(Name:="PrintXmlId")> _
    Protected m_PrintXmlId As Integer

    <DataMember(Name:="InterfaceXslMapId")> _
    Protected m_InterfaceXslMapId As Integer

    ''' <summary>
    ''' Both first-export dates use InsDateTime rather than DateTime, unlike AddedDate and
    ''' ExportStatusDate, so keep the types distinct when copying values between them.
    ''' </summary>
    <DataMember(Name:="RealTimeFirstExportDate")> _
    Protected m_RealTimeFirstExportDate As InsDateTime

    <DataMember(Name:="BatchFirstExportDate")> _
    Protected m_BatchFirstExportDate As InsDateTime

    <DataMember(Name:="BillingAccountId")> _
    Protected m_BillingAccountId As Integer

    <DataMember(Name:="PrintXmlPackageNum")> _
    Protected m_PrintXmlPackageNum As Integer

    <DataMember(Name:="BatchOrder")> _
    Protected m_BatchOrder As Integer

    ''' <summary>
    ''' The serializer name "DiamondVersion" and the column name "diamond_version" are set
    ''' separately, so renaming one leaves the other unchanged.
    ''' </summary>
    <Attributes.DataField("diamond_version")> _
    <DataMember(Name:="DiamondVersion")> _
    Protected m_DiamondVersion As String

    <DataMember(Name:="PrintReasonId")> _
    Protected m_PrintReasonId As Integer

    ''' <summary>
    ''' This DataField attribute passes a second argument, True, which the DiamondVersion mapping
    ''' does not.
    ''' </summary>
    <Attributes.DataField("exportstatus_date", True)> _
    <DataMember(Name:="ExportStatusDate")> _
    Protected m_ExportStatusDate As DateTime

    <DataMember(Name:="ServerName")> _
    Protected m_ServerName As String

    <DataMember(Name:="AccountInsertLinks")> _
    Protected m_AccountInsertLinks As Boolean

    ''' <summary>
    ''' Unlike the four collection members, Image has no lazy creation in its getter, so it stays
    ''' Nothing until it is assigned or deserialized.
    ''' </summary>
    <DataMember(Name:="Image")> _
    Protected m_Image As Policy.Image

#End Region

#Region "Properties"

    Public Property AddedDate() As DateTime
        Get
            Return m_AddedDate
        End Get
        Set(ByVal value As DateTime)
            ' Each setter passes SetFieldValue the field by reference together with a name string
            ' equal to its DataMember name; keep the two in step when renaming a member.
            SetFieldValue(m_AddedDate, value, "AddedDate")
        End Set
    End Property

    Public Property RealTime() As Boolean
        Get
            Return m_RealTime
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_RealTime, value, "RealTime")
        End Set
    End Property

    Public Property PrintXmlId() As Integer
        Get
            Return m_PrintXmlId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PrintXmlId, value, "PrintXmlId")
        End Set
    End Property

    Public Property InterfaceXslMapId() As Integer
        Get
            Return m_InterfaceXslMapId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_InterfaceXslMapId, value, "InterfaceXslMapId")
        End Set
    End Property

    Public Property RealTimeFirstExportDate() As InsDateTime
        Get
            Return m_RealTimeFirstExportDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_RealTimeFirstExportDate, value, "RealTimeFirstExportDate")
        End Set
    End Property

    Public Property BatchFirstExportDate() As InsDateTime
        Get
            Return m_BatchFirstExportDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_BatchFirstExportDate, value, "BatchFirstExportDate")
        End Set
    End Property

    Public Property BillingAccountId() As Integer
        Get
            Return m_BillingAccountId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BillingAccountId, value, "BillingAccountId")
        End Set
    End Property

    Public Property PrintXmlPackageNum() As Integer
        Get
            Return m_PrintXmlPackageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PrintXmlPackageNum, value, "PrintXmlPackageNum")
        End Set
    End Property

    Public Property BatchOrder() As Integer
        Get
            Return m_BatchOrder
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BatchOrder, value, "BatchOrder")
        End Set
    End Property

    Public Property DiamondVersion() As String
        Get
            Return m_DiamondVersion
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DiamondVersion, value, "DiamondVersion")
        End Set
    End Property

    Public Property PrintReasonId() As Integer
        Get
            Return m_PrintReasonId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PrintReasonId, value, "PrintReasonId")
        End Set
    End Property

    Public Property ExportStatusDate() As DateTime
        Get
            Return m_ExportStatusDate
        End Get
        Set(ByVal value As DateTime)
            SetFieldValue(m_ExportStatusDate, value, "ExportStatusDate")
        End Set
    End Property

    Public Property ServerName() As String
        Get
            Return m_ServerName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ServerName, value, "ServerName")
        End Set
    End Property

    Public Property AccountInsertLinks() As Boolean
        Get
            Return m_AccountInsertLinks
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_AccountInsertLinks, value, "AccountInsertLinks")
        End Set
    End Property

    Public Property Image() As Policy.Image
        Get
            Return m_Image
        End Get
        Set(ByVal value As Policy.Image)
            ' Image and the four collections pass an extra False to SetFieldValue, while every
            ' scalar setter omits it, so the flag separates object-valued members from plain
            ' values.
            SetFieldValue(m_Image, value, "Image", False)
        End Set
    End Property

    ''' <summary>
    ''' Shadows hides the base member of the same name. Code holding this object through its base
    ''' type reaches the base property, not this one. The getter never returns Nothing; it stores an
    ''' empty collection on first read.
    ''' </summary>
    Public Shadows Property PolicyDetailSettings() As InsCollection(Of Policy.PolicyDetailSetting)
        Get
            ' Assigning Nothing through the setter does not last: the next read finds Nothing here
            ' and stores a fresh empty collection in its place.
            If m_PolicyDetailSettings Is Nothing Then
                m_PolicyDetailSettings = New InsCollection(Of Policy.PolicyDetailSetting)
            End If
            ' The stored instance itself is returned, so items a caller adds to it become part of
            ' this object without any setter call.
            Return m_PolicyDetailSettings
        End Get
        Set(ByVal value As InsCollection(Of Policy.PolicyDetailSetting))
            SetFieldValue(m_PolicyDetailSettings, value, "PolicyDetailSettings", False)
        End Set
    End Property

    ''' <summary>
    ''' Like PolicyDetailSettings, merely reading this property creates and stores an empty
    ''' collection.
    ''' </summary>
    Public Shadows Property Notes As InsCollection(Of Note)
        Get
            ' When a serialized document has no Notes element, the field is still Nothing after
            ' deserialization, and this check supplies the empty collection on first read.
            If m_Notes Is Nothing Then
                m_Notes = New InsCollection(Of Note)
            End If
            Return m_Notes
        End Get
        Set(ByVal value As InsCollection(Of Note))
            SetFieldValue(m_Notes, value, "Notes", False)
        End Set
    End Property

    Public Shadows Property PrintForms As InsCollection(Of PrintForm)
        Get
            If m_PrintForms Is Nothing Then
                m_PrintForms = New InsCollection(Of PrintForm)
            End If
            Return m_PrintForms
        End Get
        Set(ByVal value As InsCollection(Of PrintForm))
            SetFieldValue(m_PrintForms, value, "PrintForms", False)
        End Set
    End Property

    Public Shadows Property PolicyForms As InsCollection(Of Policy.PolicyForms.PolicyFormView)
        Get
            If m_PolicyForms Is Nothing Then
                m_PolicyForms = New InsCollection(Of Policy.PolicyForms.PolicyFormView)
            End If
            Return m_PolicyForms
        End Get
        Set(ByVal value As InsCollection(Of Policy.PolicyForms.PolicyFormView))
            SetFieldValue(m_PolicyForms, value, "PolicyForms", False)
        End Set
    End Property

#End Region

#Region "Access Children"

    ''' <summary>
    ''' Not serialized. After binary deserialization the field is Nothing, and the accessor table is
    ''' rebuilt on the first use of Children.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of PrintXmlFile)
    ''' <summary>
    ''' These four fields, unlike the protected fields above, set EmitDefaultValue to False, so a
    ''' collection that is still Nothing is left out of the output. A created but empty collection
    ''' is not a default value and is written. Reading one of the properties before serialization
    ''' therefore changes the output from an absent element to an empty one.
    ''' </summary>
    <DataMember(Name:="Notes", EmitDefaultValue:=False)>
    Private m_Notes As InsCollection(Of Note)
    <DataMember(Name:="PolicyDetailSettings", EmitDefaultValue:=False)>
    Private m_PolicyDetailSettings As InsCollection(Of Policy.PolicyDetailSetting)
    <DataMember(Name:="PolicyForms", EmitDefaultValue:=False)>
    Private m_PolicyForms As InsCollection(Of Policy.PolicyForms.PolicyFormView)
    <DataMember(Name:="PrintForms", EmitDefaultValue:=False)>
    Private m_PrintForms As InsCollection(Of PrintForm)

    ''' <summary>
    ''' Built once per instance, then reused. Entries go through the public properties, so a read
    ''' through this table also triggers lazy collection creation, and writes go through
    ''' SetFieldValue. Only Image, Notes, PrintForms and PolicyForms are added here;
    ''' PolicyDetailSettings is not in this list.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            ' Because of this check the lambdas below are created only once per instance; a
            ' deserialized copy starts with Nothing here and builds its own table.
            If m_Children Is Nothing Then
                ' The table is constructed from MyBase.Children, so the base class's table is
                ' passed in before the four entries below are added.
                m_Children = New Children(Of PrintXmlFile)(MyBase.Children)
                ' The Image getter lambda can return Nothing, while the three collection lambdas
                ' never do, because they read through the lazily filled properties.
                m_Children.Add("Image", Function(x) x.Image, Sub(x, value) x.Image = value)
                m_Children.Add("Notes", Function(x) x.Notes, Sub(x, value) x.Notes = value)
                m_Children.Add("PrintForms", Function(x) x.PrintForms, Sub(x, value) x.PrintForms = value)
                m_Children.Add("PolicyForms", Function(x) x.PolicyForms, Sub(x, value) x.PolicyForms = value)
            End If
            ' The generic table is returned through the non-generic Children type that the
            ' property declares.
            Return m_Children
        End Get
    End Property

#End Region

End Class
End Namespace
