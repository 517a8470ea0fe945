' Holds one article priority type row, with its key, its description and an integer Value column,
' exposed as a portal configuration object. Writes go through the inherited SetFieldValue. Clone
' produces a copy with a fresh key so it can be saved as a new row, and ToString gives a short
' label with a new or changed marker.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Portal.Articles

  ''' <summary>
  ''' Represents a Portal Article Priority Type.
  ''' </summary>
  <Serializable(), CLSCompliant(True), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Articles/"), DataTable("Connection_Diamond", "ArticlePriorityType", "articleprioritytype_id", "articleprioritytype_id"), DataFieldMissing("added_date")> Public Class ArticlePriorityType
    Inherits InsTableObject
    Implements IPortalConfigurationObject

#Region "Fields"

    <DataMember(EmitDefaultValue:=False, Name:="ActionTypeId")> Protected m_ActionTypeId As Diamond.Common.Enums.Configuration.ActionType

    ''' <summary>
    ''' The key is an IdValue, so Clone can reset it by assigning a fresh IdValue rather than a
    ''' number.
    ''' </summary>
    <DataField("articleprioritytype_id"), DataMember(EmitDefaultValue:=False, Name:="ArticlePriorityTypeId")> Protected m_ArticlePriorityTypeId As IdValue

    <DataField("dscr"), DataMember(EmitDefaultValue:=False, Name:="Description")> Protected m_Description As String

    ''' <summary>
    ''' Stored in the value column. With EmitDefaultValue False, a Value of 0 is omitted when
    ''' serialized and comes back as 0 anyway.
    ''' </summary>
    <DataField("value"), DataMember(EmitDefaultValue:=False, Name:="Value")> Protected m_Value As Integer
#End Region 'Fields

#Region "Constructors"

    ''' <summary>
    ''' Initializes a new instance of the <see cref="ArticlePriorityType"/> class.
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

    Public Property ArticlePriorityTypeId() As IdValue
        Get
            Return m_ArticlePriorityTypeId
        End Get
        Set(value As IdValue)
            SetFieldValue(m_ArticlePriorityTypeId, value, "ArticlePriorityTypeId")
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

    Public Property Value() As Integer
        Get
            Return Me.m_Value
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Me.m_Value, value, "Value")
        End Set
    End Property

#End Region 'Properties

#Region " Methods "

    Public Function Clone() As ArticlePriorityType
        ' NOTE: Clones are saved as new objects (not updates).
        Dim clonedHoliday As New ArticlePriorityType
        ' Fills the new instance from this one with the inherited FillKeepDeepMemoryLocation,
        ' passing False, and only then replaces the key, so the fill cannot bring the source's key
        ' back.
        clonedHoliday.FillKeepDeepMemoryLocation(Me, False)
        clonedHoliday.ArticlePriorityTypeId = New IdValue
        Return clonedHoliday
    End Function

    Public Overrides Function ToString() As String
        ' The label shows only Description and the key, for example "High (Id: 2)" for an
        ' unchanged saved row; Value does not appear. "(new)", or else "(changed)", is appended
        ' according to the inherited flags.
        Return String.Format("{0} (Id: {1}){2}", Description, ArticlePriorityTypeId, If(IsNew, "(new)", If(IsChanged, "(changed)", "")))
    End Function

#End Region 'Methods

End Class 'ArticlePriorityType

End Namespace 'Diamond.Common.Objects.Portal.Articles
