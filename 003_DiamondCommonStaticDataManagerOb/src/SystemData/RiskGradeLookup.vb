' Serializable risk grade lookup entry that holds an id, a GL class code, a state id and four
' grade strings on top of GenericDescriptionSystemObject. Like RiskGradeDefinitionType, the
' DataRowView constructor passes the view itself to the base rather than its Row. The
' LoadObjectSpecificFromDataRow override reads seven columns. Data-contract serialization uses the
' attributed private fields, so the properties do not run during it.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RiskGradeLookup
        Inherits GenericDescriptionSystemObject

#Region " Member Variables "

        <DataMember(Name:="RiskGradeLookupId")>
        Private m_RiskGradeLookupId As Integer

        <DataMember(Name:="GLClasscode")>
        Private m_GLClasscode As String

        <DataMember(Name:="PropertyGrade")>
        Private m_PropertyGrade As String

        <DataMember(Name:="GLGrade")>
        Private m_GLGrade As String

        <DataMember(Name:="AutoGrade")>
        Private m_AutoGrade As String

        <DataMember(Name:="WCGrade")>
        Private m_WCGrade As String

        ''' <summary>
        ''' The contract name here is state_id, in column style unlike the other members'
        ''' Pascal-case names, so serialized messages carry the element as state_id.
        ''' </summary>
        <DataMember(Name:="state_id")>
        Private m_StateId As Integer

#End Region

#Region " Public Methods "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Passes the DataRowView itself to a base constructor overload that accepts a view,
            ' rather than unwrapping drv.Row as most sibling types do.
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region " Private Methods & Functions "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CType to String throws InvalidCastException on DBNull, unlike the ToString or
            ' Convert.ToString calls in sibling types that turn DBNull into an empty string. Every
            ' grade and class code column must therefore be non-null, as must the two integer
            ' columns; a numeric value in a text column is converted to its text form.
            RiskGradeLookupId = CType(dr("riskgradelookup_id"), Integer)
            GLClasscode = CType(dr("glclasscode"), String)
            PropertyGrade = CType(dr("propertygrade"), String)
            GLGrade = CType(dr("glgrade"), String)
            AutoGrade = CType(dr("autograde"), String)
            WCGrade = CType(dr("wcgrade"), String)
            StateId = CType(dr("state_id"), Integer)
        End Sub

#End Region

#Region " Public Properties "

        Public Property RiskGradeLookupId() As Integer
            Get
                Return m_RiskGradeLookupId
            End Get
            Set(ByVal Value As Integer)
                m_RiskGradeLookupId = Value
            End Set
        End Property

        Public Property GLClasscode() As String
            Get
                Return m_GLClasscode
            End Get
            Set(ByVal Value As String)
                m_GLClasscode = Value
            End Set
        End Property

        Public Property PropertyGrade() As String
            Get
                Return m_PropertyGrade
            End Get
            Set(ByVal Value As String)
                m_PropertyGrade = Value
            End Set
        End Property

        Public Property GLGrade() As String
            Get
                Return m_GLGrade
            End Get
            Set(ByVal Value As String)
                m_GLGrade = Value
            End Set
        End Property

        Public Property AutoGrade() As String
            Get
                Return m_AutoGrade
            End Get
            Set(ByVal Value As String)
                m_AutoGrade = Value
            End Set
        End Property

        Public Property WCGrade() As String
            Get
                Return m_WCGrade
            End Get
            Set(ByVal Value As String)
                m_WCGrade = Value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                m_StateId = Value
            End Set
        End Property

#End Region


    End Class

End Namespace
