' Holds one article flag type row, an id and a description, as a portal configuration object. It
' follows the same setter, copy and display pattern as the other article lookup classes.
' ActionTypeId is serialized but has no column mapping.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Portal.Articles

  ''' <summary>
  ''' Represents a Portal Article Flag Type .
  ''' </summary>
  <Serializable(), CLSCompliant(True), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Articles/"), DataTable("Connection_Diamond", "ArticleFlagType", "articleflagtype_id", "articleflagtype_id"), DataFieldMissing("added_date")> Public Class ArticleFlagType
    Inherits InsTableObject
    Implements IPortalConfigurationObject

#Region "Fields"

    <DataMember(EmitDefaultValue:=False, Name:="ActionTypeId")> Protected m_ActionTypeId As Diamond.Common.Enums.Configuration.ActionType

    ''' <summary>
    ''' Unlike the sibling lookup classes, the key here is a plain Integer rather than an IdValue,
    ''' and that decides how Clone clears it.
    ''' </summary>
    <DataField("articleflagtype_id"), DataMember(EmitDefaultValue:=False, Name:="ArticleFlagTypeId")> Protected m_ArticleFlagTypeId As Integer

    <DataField("dscr"), DataMember(EmitDefaultValue:=False, Name:="Description")> Protected m_Description As String

#End Region 'Fields

#Region "Constructors"

    ''' <summary>
    ''' Initializes a new instance of the <see cref="ArticleFlagType"/> class.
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


    Public Property ArticleFlagTypeId() As Integer
        Get
            Return m_ArticleFlagTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ArticleFlagTypeId, value, "ArticleFlagTypeId")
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

#End Region 'Properties

#Region " Methods "

    Public Function Clone() As ArticleFlagType
        ' NOTE: Clones are saved as new objects (not updates).
        Dim clonedHoliday As New ArticleFlagType
        clonedHoliday.FillKeepDeepMemoryLocation(Me, False)
        ' Assigning Nothing to an Integer property stores 0, so the copy's key is reset to 0
        ' rather than to a fresh IdValue before it is returned.
        clonedHoliday.ArticleFlagTypeId = Nothing
        Return clonedHoliday
    End Function

    Public Overrides Function ToString() As String
        ' Gives, for example, "Urgent (Id: 3)(changed)" for an edited existing row; "(new)" takes
        ' precedence over "(changed)" when both flags are set.
        Return String.Format("{0} (Id: {1}){2}", Description, ArticleFlagTypeId, If(IsNew, "(new)", If(IsChanged, "(changed)", "")))
    End Function

#End Region 'Methods

End Class 'ArticleFlagType

End Namespace 'Diamond.Common.Objects.Portal.Articles
