' Holds one claimant type row as a serializable version object with an id, an integer Person
' value, a text code, a sort order and an enabled flag. The DataRow and DataRowView constructors
' defer to GenericVersionObject, and the load override maps five columns onto the properties. The
' private fields behind those properties are the data contract members.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class ClaimantType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="ClaimantTypeId")> _
        Private m_ClaimantTypeId As Integer
        ''' <summary>
        ''' Person is kept as an Integer rather than a Boolean, so whatever number the person column
        ''' holds is stored unchanged.
        ''' </summary>
        <DataMember(Name:="Person")> _
        Private m_Person As Integer
        <DataMember(Name:="Code")> _
        Private m_Code As String
        <DataMember(Name:="SortOrder")> _
        Private m_SortOrder As Integer
        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Code is read last, so if an earlier column throws, Code stays Nothing.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimantTypeId = dr("claimanttype_id")
            Person = dr("person")
            SortOrder = dr("sort_order")
            Enabled = Convert.ToBoolean(dr("enabled"))
            ' Assigning the raw column to a String uses late-bound conversion, so a DBNull code
            ' throws InvalidCastException instead of becoming an empty string. A numeric code is
            ' converted to its text form.
            Code = dr("code")
        End Sub

        ''' <summary>
        ''' Value of the ClaimantTypeId
        ''' </summary>
        Public Property ClaimantTypeId() As Integer
            Get
                Return m_ClaimantTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimantTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the Person
        ''' </summary>
        Public Property Person() As Integer
            Get
                Return m_Person
            End Get
            Set(ByVal Value As Integer)
                m_Person = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the Code
        ''' </summary>
        Public Property Code() As String
            Get
                ' Returns Nothing on an object built with the parameterless constructor until Code
                ' is set.
                Return m_Code
            End Get
            Set(ByVal Value As String)
                m_Code = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the SortOrder
        ''' </summary>
        Public Property SortOrder() As Integer
            Get
                Return m_SortOrder
            End Get
            Set(ByVal Value As Integer)
                m_SortOrder = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the Enabled
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                m_Enabled = Value
            End Set
        End Property
    End Class
End Namespace
