' Turns one driver-exclude-type row into a serializable object in which the acord_code column is
' optional. LoadObjectSpecificFromDataRow checks the table schema before reading acord_code, while
' the id, code and two Boolean columns are required. The constructors only forward the row or row
' view to GenericVersionObject, and the private DataMember fields hold the values for
' serialization.
Imports System.Runtime.Serialization

Namespace VersionData

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DriverExcludeType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor with datarow from a datatable
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Loads the datarow into the object
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Columns.Contains checks the owning table's schema, not the value. A table without
            ' acord_code therefore yields String.Empty instead of an ArgumentException. A column
            ' that is present but holds DBNull also gives an empty string, because DBNull.ToString
            ' returns String.Empty.
            If dr.Table.Columns.Contains("acord_code") Then
                Me.AcordCode = dr("acord_code").ToString()
            Else
                Me.AcordCode = String.Empty
            End If
            ' The id and both flags use CType, so DBNull in any of them throws
            ' InvalidCastException. AcordCode is already set by then, and a failure on is_rated
            ' leaves the earlier values in place.
            Me.DriverExcludeTypeId = CType(dr("driverexcludetype_id"), Integer)
            ' ToString turns a DBNull code into an empty string instead of failing, but the column
            ' itself must exist.
            Me.Code = dr("code").ToString()
            Me.ClaimRecordOnly = CType(dr("claim_record_only"), Boolean)
            Me.IsRated = CType(dr("is_rated"), Boolean)

        End Sub


#Region " Properties "
        <DataMember(Name:="DriverExcludeTypeId")> _
        Private m_DriverExcludeTypeId As Integer

        <DataMember(Name:="Code")> _
        Private m_Code As String

        <DataMember(Name:="ClaimRecordOnly")> _
        Private m_ClaimRecordOnly As Boolean

        <DataMember(Name:="IsRated")> _
        Private m_IsRated As Boolean

        ''' <summary>
        ''' After LoadObjectSpecificFromDataRow this field holds a string, never Nothing. A
        ''' default-constructed object leaves it Nothing until it is set.
        ''' </summary>
        <DataMember(Name:="AcordCode")> _
        Private m_AcordCode As String
#End Region

#Region " Public Properties "
        Public Property DriverExcludeTypeId() As Integer
            Get
                Return m_DriverExcludeTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DriverExcludeTypeId = Value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                m_Code = Value
            End Set
        End Property

        Public Property ClaimRecordOnly() As Boolean
            Get
                Return m_ClaimRecordOnly
            End Get
            Set(ByVal Value As Boolean)
                m_ClaimRecordOnly = Value
            End Set
        End Property

        Public Property IsRated() As Boolean
            Get
                Return m_IsRated
            End Get
            Set(ByVal Value As Boolean)
                m_IsRated = Value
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
#End Region

    End Class

End Namespace
