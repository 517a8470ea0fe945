' Holds one article type row (its key, company, description and site) as a portal configuration
' object mapped to the ArticleType table. Writes pass through SetFieldValue with the property
' name. Clone gives a copy with a fresh IdValue key so it is saved as a new row, and ToString
' labels the row with its company and key.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Portal.Articles

  ''' <summary>
  ''' Represents a Portal Article Type.
  ''' </summary>
  <Serializable(), CLSCompliant(True), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Articles/"), DataTable("Connection_Diamond", "ArticleType", "articletype_id", "articletype_id"), DataFieldMissing("added_date")> Public Class ArticleType
    Inherits InsTableObject
    Implements IPortalConfigurationObject

#Region "Fields"

    <DataMember(EmitDefaultValue:=False, Name:="ActionTypeId")> Protected m_ActionTypeId As Diamond.Common.Enums.Configuration.ActionType

    <DataField("articletype_id"), DataMember(EmitDefaultValue:=False, Name:="ArticleTypeId")> Protected m_ArticleTypeId As IdValue

    <DataField("company_id"), DataMember(EmitDefaultValue:=False, Name:="CompanyId")> Protected m_CompanyId As Integer

    <DataField("dscr"), DataMember(EmitDefaultValue:=False, Name:="Description")> Protected m_Description As String

    ''' <summary>
    ''' Column site_id is exposed as RouteId. Because this DataMember keeps the default
    ''' EmitDefaultValue, a 0 value is still written when serialized, while the other members here
    ''' are omitted at their defaults.
    ''' </summary>
    <DataField("site_id"), DataMember(Name:="RouteId")> Private m_RouteId As Integer

#End Region 'Fields

#Region "Constructors"

    ''' <summary>
    ''' Initializes a new instance of the <see cref="ArticleType"/> class.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region 'Constructors

#Region " Properties "
    Public Property ActionTypeId() As Diamond.Common.Enums.Configuration.ActionType Implements IPortalConfigurationObject.ActionTypeId
        Get
            Return Me.m_ActionTypeId
        End Get
        Set(ByVal value As Diamond.Common.Enums.Configuration.ActionType)
            SetFieldValue(Me.m_ActionTypeId, value, "ActionTypeId")
        End Set
    End Property

    Public Property ArticleTypeId() As IdValue
        Get
            Return m_ArticleTypeId
        End Get
        Set(value As IdValue)
            SetFieldValue(m_ArticleTypeId, value, "ArticleTypeId")
        End Set
    End Property

    ''' <summary>
    ''' CompanyId is stored as given, with no range check; a value of 0 is left out of serialized
    ''' output.
    ''' </summary>
    Public Property CompanyId() As Integer
        Get
            Return m_CompanyId
        End Get
        Set(value As Integer)
            SetFieldValue(m_CompanyId, value, "CompanyId")
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(m_Description, value, "Description")
        End Set
    End Property

    Public Property RouteId() As Integer
        Get
            Return m_RouteId
        End Get
        Set(value As Integer)
            SetFieldValue(m_RouteId, value, "RouteId")
        End Set
    End Property

#End Region 'Properties

#Region " Methods "

    Public Function Clone() As ArticleType
        ' NOTE: Clones are saved as new objects (not updates).
        Dim clonedHoliday As New ArticleType
        ' The key is replaced only after the fill, so whatever the fill copies, the returned
        ' object never keeps this row's key.
        clonedHoliday.FillKeepDeepMemoryLocation(Me, False)
        clonedHoliday.ArticleTypeId = New IdValue
        Return clonedHoliday
    End Function

    Public Overrides Function ToString() As String
        ' For example, "News (CompanyId: 5 Id: 12)" for an unchanged saved row, followed by
        ' "(new)" or else "(changed)" from the inherited flags.
        Return String.Format("{0} (CompanyId: {1} Id: {2}){3}", Description, CompanyId, ArticleTypeId, If(IsNew, "(new)", If(IsChanged, "(changed)", "")))
    End Function

#End Region 'Methods

End Class 'ArticleType

End Namespace 'Diamond.Common.Objects.Portal.Articles
