' Represents one link between a company and a state, with an active flag, built either empty or
' from a DataRow or DataRowView that the constructors pass to the base class.
' LoadObjectSpecificFromDataRow is the override that reads the row's four columns into the object.
' The private fields carry the data contract names used when the object is serialized.
Namespace SubmitData
    ''' <summary>
    ''' A CompanyState describes a object for a Company and State relation
    ''' </summary>
    <Serializable()> _
    <Runtime.Serialization.DataContract(Name:="SubmitDataCompanyState", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CompanyState
        Inherits SubmitDataObjectBase

#Region " Member Variables "

        <Runtime.Serialization.DataMember(Name:="CompanyStateId")> Private m_CompanyStateId As Integer
        <Runtime.Serialization.DataMember(Name:="CompanyId")> Private m_CompanyId As Integer
        <Runtime.Serialization.DataMember(Name:="StateId")> Private m_StateId As Integer
        <Runtime.Serialization.DataMember(Name:="Active")> Private m_Active As Boolean

#End Region

#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)

        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region " Overridables "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' Convert.ToInt32 accepts numeric or numeric-string column values but throws on
            ' DBNull, so each id column must be filled; a decimal 2.5 rounds to even and loads as
            ' 2.
            CompanyId = Convert.ToInt32(dr("company_id"))
            CompanyStateId = Convert.ToInt32(dr("companystate_id"))
            StateId = Convert.ToInt32(dr("state_id"))
            ' Active has no setter, so the load writes the field directly; Convert.ToBoolean
            ' treats any nonzero number as True and throws on DBNull.
            m_Active = Convert.ToBoolean(dr("active"))
        End Sub

#End Region

#Region " Properties "

        Public Property CompanyStateId() As Integer
            Get
                Return m_CompanyStateId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateId = Value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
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

        Public ReadOnly Property Active() As Boolean
            Get
                Return m_Active
            End Get
        End Property

#End Region

    End Class
End Namespace
