' A serializable object for one company-state row, holding a CompanyStateId as an IdValue plus
' CompanyId, StateId and Active. It inherits Entity rather than InsObject, yet each setter still
' calls SetFieldValue under the property name. It has no serialization callbacks because it has no
' string or date fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' The DataTable attribute leaves the single id argument empty and passes companystate_id in
    ''' its column list instead.
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "CompanyState", "", {"companystate_id"})> _
    Public Class CompanyState
        Inherits Entity
        Public Sub New()

        End Sub

#Region "Private Members"
        <DataField("companystate_id"), DataMember(Name:="CompanyStateId", EmitDefaultValue:=false)> _
     Protected m_CompanyStateId As IdValue

        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=false)> _
        Protected m_CompanyId As Integer

        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=false)> _
        Protected m_StateId As Integer

        ''' <summary>
        ''' Active set to False is the Boolean default, so with EmitDefaultValue:=False it is not
        ''' written and reads back as False.
        ''' </summary>
        <DataField("active"), DataMember(Name:="Active", EmitDefaultValue:=false)> _
Protected m_Active As Boolean

#End Region

#Region "Public Properties"
        Public Property CompanyStateId() As IdValue
            Get
                ' Creates an IdValue on first read, so this getter never returns Nothing even
                ' though the field has no initializer. That first read changes the object.
                If Me.m_CompanyStateId Is Nothing Then Me.m_CompanyStateId = New IdValue
                Return Me.m_CompanyStateId
            End Get
            Set(Value As IdValue)
                Me.SetFieldValue(Me.m_CompanyStateId, Value, "CompanyStateId", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Me.m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Me.m_StateId, Value, "StateId", True)
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(Value As Boolean)
                Me.SetFieldValue(Me.m_Active, Value, "Active", True)
            End Set
        End Property


#End Region

    End Class
End Namespace
