' Maps one NAICS type row onto a serializable object. The constructors hand the row to the base
' class, and the override copies the type id, the code and the code length, which the plain
' setters store without checks.
Imports System.Data
Imports System.Runtime.Serialization

Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class NAICSType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="NAICSTypeId")> Private m_NAICSTypeId As Integer
        <DataMember(Name:="Code")> Private m_Code As String
        <DataMember(Name:="CodeLength")> Private m_CodeLength As Integer

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            NAICSTypeId = dr("naicstype_id")
            ' ToString turns a DBNull code into an empty string instead of throwing.
            Code = dr("code").ToString
            ' The implicit conversion to Integer throws InvalidCastException on DBNull or a
            ' non-numeric value, and nothing here compares the value with the length of Code.
            CodeLength = dr("code_length")
        End Sub

#End Region

#Region "Public properties"

        Public Property NAICSTypeId() As Integer
            Get
                Return m_NAICSTypeId
            End Get
            Set(ByVal value As Integer)
                m_NAICSTypeId = value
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

        Public Property CodeLength() As Integer
            Get
                Return m_CodeLength
            End Get
            Set(ByVal value As Integer)
                m_CodeLength = value

            End Set
        End Property


#End Region

    End Class

End Namespace
