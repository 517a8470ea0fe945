' Represents one marital status lookup row on the table-ordered description base type. It adds its
' own id, a text Code, three integer bureau codes and a text AcordCode. The row-based constructors
' hand the row to the base, and the load override copies the type-specific columns into the
' private fields that DataContract serialization writes under their attribute names.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MaritalStatus
        Inherits GenericTableOrderDescriptionSystemObject

        <DataMemberAttribute(Name:="MaritalStatusId")> _
        Private m_MaritalStatusId As Integer

        <DataMemberAttribute(Name:="Code")> _
        Private m_Code As String

        <DataMemberAttribute(Name:="IsoBureauCode")> _
        Private m_IsoBureauCode As Integer

        <DataMemberAttribute(Name:="NaiiBureauCode")> _
        Private m_NaiiBureauCode As Integer

        <DataMemberAttribute(Name:="NissBureauCode")> _
        Private m_NissBureauCode As Integer

        <DataMemberAttribute(Name:="AcordCode")> _
        Private m_AcordCode As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Text columns go through ToString, so DBNull becomes an empty string. The four integer
        ''' columns have no such guard and throw InvalidCastException on DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            MaritalStatusId = CType(dr("maritalstatus_id"), Integer)
            ' CType on the ToString result is a plain String-to-String conversion; all the null
            ' handling comes from ToString.
            Code = CType(dr("code").ToString, String)
            ' Each bureau code column must hold a value VB can convert to Integer. For example, a
            ' stored 12 gives IsoBureauCode = 12, and a Decimal 2.5 would become 2 under VB's
            ' banker's rounding.
            IsoBureauCode = CType(dr("iso_bureaucode"), Integer)
            NaiiBureauCode = CType(dr("naii_bureaucode"), Integer)
            NissBureauCode = CType(dr("niss_bureaucode"), Integer)
            ' As with Code, a DBNull acord_code yields an empty string, not Nothing.
            AcordCode = CType(dr("acord_code").ToString, String)

        End Sub

        Public Property MaritalStatusId() As Integer
            Get
                Return m_MaritalStatusId
            End Get
            Set(ByVal value As Integer)
                m_MaritalStatusId = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        Public Property IsoBureauCode() As Integer
            Get
                Return m_IsoBureauCode
            End Get
            Set(ByVal value As Integer)
                m_IsoBureauCode = value
            End Set
        End Property

        Public Property NaiiBureauCode() As Integer
            Get
                Return m_NaiiBureauCode
            End Get
            Set(ByVal value As Integer)
                m_NaiiBureauCode = value
            End Set
        End Property
        Public Property NissBureauCode() As Integer
            Get
                Return m_NissBureauCode
            End Get
            Set(ByVal value As Integer)
                m_NissBureauCode = value
            End Set
        End Property

        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal value As String)
                m_AcordCode = value
            End Set
        End Property


    End Class
End Namespace
