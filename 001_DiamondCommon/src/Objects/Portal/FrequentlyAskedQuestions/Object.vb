' Defines two table-bound types for frequently asked questions: CategoryType maps a row of
' FAQCategoryType, and Question maps a row of FAQ. Question.CategoryTypeId holds the same
' faqcategorytype_id column that keys a category. A category can also carry its questions in a
' Questions collection, which is exchanged through the data contract but is not column-mapped and,
' unlike every other property, is assigned without SetFieldValue. Each type's Clone fills a new
' instance from the current one and then gives it a fresh key. Neither type has serialization
' callbacks, so a text field stays Nothing after deserialization when its member was omitted.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Portal.FrequentlyAskedQuestions
    <Serializable(), _
    CLSCompliant(True), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/FrequentlyAskedQuestions"), _
    DataTable("Connection_Diamond", "FAQCategoryType", "faqcategorytype_id", New String() {"faqcategorytype_id"}), _
    DataFieldMissing("added_date"), KnownType(GetType(Question))> _
    Partial Public Class CategoryType
        Inherits InsTableObject
        Implements Interfaces.IPortalConfigurationObject

#Region "Constructor"

        Public Sub New()
        End Sub

#End Region

#Region "Fields"

        ''' <summary>
        ''' Has a DataMember but no DataField, so it travels in the contract without a column in
        ''' FAQCategoryType.
        ''' </summary>
        <DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)> _
        Protected m_ActionTypeId As Diamond.Common.Enums.Configuration.ActionType

        <DataMember(Name:="Active", EmitDefaultValue:=False), _
        DataField("active")> _
        Protected m_Active As Boolean

        ''' <summary>
        ''' Key column faqcategorytype_id, held as an IdValue; Clone replaces it on the copy.
        ''' </summary>
        <DataMember(Name:="CategoryTypeId", EmitDefaultValue:=False), _
        DataField("faqcategorytype_id")> _
        Protected m_CategoryTypeId As IdValue

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False), _
        DataField("company_id")> _
        Protected m_CompanyId As Integer

        <DataMember(Name:="Description", EmitDefaultValue:=False), _
        DataField("dscr")> _
        Protected m_Description As String

        <DataMember(Name:="TableOrder", EmitDefaultValue:=False), _
        DataField("tableorder")> _
        Protected m_TableOrder As Integer

        ''' <summary>
        ''' Maps RouteId to route_id, whereas the Contacts classes map it to site_id.
        ''' </summary>
        <DataMember(Name:="RouteId", EmitDefaultValue:=False), _
        DataField("route_id")> _
        Protected m_RouteId As Integer
        ''' <summary>
        ''' Carried in the data contract only; the class-level KnownType names Question, the element
        ''' type of this collection.
        ''' </summary>
        <DataMember(Name:="Questions", EmitDefaultValue:=False)>
        Private m_Questions As InsCollection(Of Question)

#End Region

#Region "Properties"

        Public Property ActionTypeId() As Enums.Configuration.ActionType Implements Interfaces.IPortalConfigurationObject.ActionTypeId
            Get
                Return Me.m_ActionTypeId
            End Get
            Set(ByVal Value As Enums.Configuration.ActionType)
                MyBase.SetFieldValue(Of Enums.Configuration.ActionType)(Me.m_ActionTypeId, Value, "ActionTypeId", True)
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(ByVal Value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(Me.m_Active, Value, "Active", True)
            End Set
        End Property

        Public Property CategoryTypeId() As IdValue
            Get
                Return Me.m_CategoryTypeId
            End Get
            Set(ByVal Value As IdValue)
                MyBase.SetFieldValue(Of IdValue)(Me.m_CategoryTypeId, Value, "CategoryTypeId", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return Me.m_TableOrder
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_TableOrder, Value, "TableOrder", True)
            End Set
        End Property

        Public Property RouteId() As Integer
            Get
                Return Me.m_RouteId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_RouteId, Value, "RouteId", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter assigns the field directly instead of calling SetFieldValue, so replacing the
        ''' collection takes a different path from every other property of this class.
        ''' </summary>
        Public Property Questions() As InsCollection(Of Question)
            Get
                Return Me.m_Questions
            End Get
            Set(ByVal Value As InsCollection(Of Question))
                Me.m_Questions = Value
            End Set
        End Property

#End Region

#Region "Functions"

        ''' <summary>
        ''' The key is reset after filling, because filling afterwards would copy it back. Nothing
        ''' here resets the keys of any questions the fill brings along.
        ''' </summary>
        Public Function Clone() As CategoryType
            Dim value As New CategoryType()
            value.FillKeepDeepMemoryLocation(Me, False)
            value.CategoryTypeId = New IdValue()
            Return value
        End Function

        Public Overrides Function ToString() As String
            ' For example, "Billing (CompanyId: 3 Id: 5)(new)"; the suffix is "(new)", then
            ' "(changed)", then nothing, in that order of precedence.
            Return String.Format("{0} (CompanyId: {1} Id: {2}){3}", Me.Description, Me.CompanyId, Me.CategoryTypeId, If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Maps a row of the FAQ table keyed on faq_id; unlike CategoryType, it holds no child
    ''' collection.
    ''' </summary>
    <Serializable(), _
    CLSCompliant(True), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/FrequentlyAskedQuestions"), _
    DataTable("Connection_Diamond", "FAQ", "faq_id", New String() {"faq_id"}), _
    DataFieldMissing("added_date")> _
    Public Class Question
        Inherits InsTableObject
        Implements Interfaces.IPortalConfigurationObject

#Region "Constructor"

        Public Sub New()
        End Sub

#End Region

#Region "Fields"

        <DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)> _
        Protected m_ActionTypeId As Enums.Configuration.ActionType

        <DataMember(Name:="Active", EmitDefaultValue:=False), _
        DataField("active")> _
        Protected m_Active As Boolean

        <DataMember(Name:="Answer", EmitDefaultValue:=False), _
        DataField("answer")> _
        Protected m_Answer As String

        ''' <summary>
        ''' Points to the owning category through faqcategorytype_id, typed as an IdValue like the
        ''' category's own key.
        ''' </summary>
        <DataMember(Name:="CategoryTypeId", EmitDefaultValue:=False), _
        DataField("faqcategorytype_id")> _
        Protected m_CategoryTypeId As IdValue

        ''' <summary>
        ''' Key column faq_id; Clone replaces it.
        ''' </summary>
        <DataMember(Name:="FaqId", EmitDefaultValue:=False), _
        DataField("faq_id")> _
        Protected m_FaqId As IdValue

        <DataMember(Name:="Question", EmitDefaultValue:=False), _
        DataField("question")> _
        Protected m_Question As String

        <DataMember(Name:="TableOrder", EmitDefaultValue:=False), _
        DataField("tableorder")> _
        Protected m_TableOrder As Integer

#End Region

#Region "Properties"

        Public Property ActionTypeId() As Enums.Configuration.ActionType Implements Interfaces.IPortalConfigurationObject.ActionTypeId
            Get
                Return Me.m_ActionTypeId
            End Get
            Set(ByVal Value As Enums.Configuration.ActionType)
                MyBase.SetFieldValue(Of Enums.Configuration.ActionType)(Me.m_ActionTypeId, Value, "ActionTypeId", True)
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(ByVal Value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(Me.m_Active, Value, "Active", True)
            End Set
        End Property

        Public Property Answer() As String
            Get
                Return Me.m_Answer
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_Answer, Value, "Answer", True)
            End Set
        End Property

        Public Property CategoryTypeId() As IdValue
            Get
                Return Me.m_CategoryTypeId
            End Get
            Set(ByVal Value As IdValue)
                MyBase.SetFieldValue(Of IdValue)(Me.m_CategoryTypeId, Value, "CategoryTypeId", True)
            End Set
        End Property

        Public Property FaqId() As IdValue
            Get
                Return Me.m_FaqId
            End Get
            Set(ByVal Value As IdValue)
                MyBase.SetFieldValue(Of IdValue)(Me.m_FaqId, Value, "FaqId", True)
            End Set
        End Property

        Public Property Question() As String
            Get
                Return Me.m_Question
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_Question, Value, "Question", True)
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return Me.m_TableOrder
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_TableOrder, Value, "TableOrder", True)
            End Set
        End Property

#End Region

#Region "Functions"

        ''' <summary>
        ''' Resets only FaqId; CategoryTypeId is copied, so the clone keeps the same category
        ''' reference.
        ''' </summary>
        Public Function Clone() As Question
            Dim value As New Question()
            value.FillKeepDeepMemoryLocation(Me, False)
            value.FaqId = New IdValue()
            Return value
        End Function

        Public Overrides Function ToString() As String
            Return String.Format("{0} (CategoryTypeId: {1} Id: {2}){3}", Me.Question, Me.CategoryTypeId, Me.FaqId, If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
        End Function

#End Region

    End Class
End Namespace
