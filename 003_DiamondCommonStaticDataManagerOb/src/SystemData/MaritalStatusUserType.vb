' Links a marital status id to a user type id with a ViewableOnEdit flag, built on the plain
' GenericSystemObject base rather than a description type. The row constructors forward to the
' base, and the load override parses the three columns from their string form.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()>
    <DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class MaritalStatusUserType

        Inherits GenericSystemObject

#Region "Private Variables"
        <DataMemberAttribute(Name:="MaritalStatusId")> Private m_MaritalStatusId As Integer

        <DataMemberAttribute(Name:="UserTypeId")> Private m_UserTypeId As Integer

        <DataMemberAttribute(Name:="ViewableOnEdit")> Private m_ViewableOnEdit As Boolean

#End Region

#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Passes the view itself to the base, whereas the other types in this namespace pass
        ''' drv.Row.
        ''' </summary>
        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        ''' <summary>
        ''' Integer.Parse on the column text turns "5" into 5. A DBNull column becomes "" and throws
        ''' FormatException rather than InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            MaritalStatusId = Integer.Parse(dr("maritalstatus_id").ToString())
            UserTypeId = Integer.Parse(dr("usertype_id").ToString())
            ' Convert.ToBoolean accepts "True" or "False" in any case, which is what a boxed
            ' Boolean's ToString yields. "1" or an empty string from DBNull throws
            ' FormatException.
            ViewableOnEdit = Convert.ToBoolean(dr("viewable_on_edit").ToString())
        End Sub

#Region " Property Definitions "

        Public Property MaritalStatusId As Integer
            Get
                Return m_MaritalStatusId
            End Get
            Set(value As Integer)
                m_MaritalStatusId = value
            End Set
        End Property

        Public Property UserTypeId As Integer
            Get
                Return m_UserTypeId
            End Get
            Set(value As Integer)
                m_UserTypeId = value
            End Set
        End Property

        Public Property ViewableOnEdit As Boolean
            Get
                Return m_ViewableOnEdit
            End Get
            Set(value As Boolean)
                m_ViewableOnEdit = value
            End Set
        End Property

#End Region

    End Class
End Namespace
