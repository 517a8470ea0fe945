' Loads one dwelling-type row into a serializable object built on ACORDGenericVersionObject rather
' than GenericVersionObject. The constructors hand the row or row view to that base. The
' LoadObjectSpecificFromDataRow override reads an integer id and two text columns into private
' DataMember fields, which plain properties expose.
Imports System.Runtime.Serialization

Namespace VersionData

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DwellingType
        Inherits ACORDGenericVersionObject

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
            ' dwellingtype_id must be present and non-null, since CType throws
            ' InvalidCastException on DBNull. It is read first, so such a failure sets none of the
            ' three properties.
            Me.DwellingTypeId = CType(dr("dwellingtype_id"), Integer)
            ' Both text columns use ToString, so DBNull becomes an empty string. For example, if
            ' interfacecode is DBNull and upload_dscr holds a value, InterfaceCode becomes
            ' String.Empty and UploadDescription gets that value. A missing column still throws
            ' ArgumentException from the indexer.
            Me.InterfaceCode = dr("interfacecode").ToString()
            Me.UploadDescription = dr("upload_dscr").ToString()
        End Sub


#Region " Properties "
        <DataMember(Name:="DwellingTypeId")> _
        Private m_DwellingTypeId As Integer
        <DataMember(Name:="InterfaceCode")> _
        Private m_InterfaceCode As String
        ''' <summary>
        ''' This field is filled from the upload_dscr column. Its DataMember Name follows the
        ''' property name, not the column name.
        ''' </summary>
        <DataMember(Name:="UploadDescription")> _
        Private m_UploadDescription As String

#End Region

#Region " Public Properties "
        Public Property DwellingTypeId() As Integer
            Get
                Return m_DwellingTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DwellingTypeId = Value
            End Set
        End Property
        Public Property InterfaceCode() As String
            Get
                Return m_InterfaceCode
            End Get
            Set(ByVal Value As String)
                m_InterfaceCode = Value
            End Set
        End Property
        Public Property UploadDescription() As String
            Get
                Return m_UploadDescription
            End Get
            Set(ByVal Value As String)
                m_UploadDescription = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
