' Represents one claim office lookup row. It adds the office id, the owning company id, and
' Enabled and DefaultOffice flags to the base description data. All four are read from the row in
' LoadObjectSpecificFromDataRow.
Imports System.Runtime.Serialization
Namespace SystemData
    ''' <summary>
    ''' claim office object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimOffice
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="ClaimOfficeId")> Private m_ClaimOfficeId As Integer
        ''' <summary>
        ''' Stored per row only. Nothing here stops several offices, or none, from having
        ''' DefaultOffice set, so a caller choosing a default must handle both cases.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DefaultOffice")> Private m_DefaultOffice As Boolean
        <System.Runtime.Serialization.DataMember(Name:="Enabled")> Private m_Enabled As Boolean
        ''' <summary>
        ''' The company id is kept as a raw integer; no company object is loaded.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CompanyId")> Private m_CompanyId As Integer
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Reduces the view to its Row so loading follows one path.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Assignment order does not matter because each property only stores its value. The
            ' two ids use CInt and the two flags use Convert.ToBoolean, and all four throw on
            ' DBNull.
            Me.ClaimOfficeId = CInt(dr("claimoffice_id"))
            Me.Enabled = Convert.ToBoolean(dr("enabled"))
            ' A numeric default_office of 1 becomes True and 0 becomes False.
            Me.DefaultOffice = Convert.ToBoolean(dr("default_office"))
            Me.CompanyId = CInt(dr("company_id"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimOfficeId() As Integer
            Get
                Return m_ClaimOfficeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimOfficeId = Value
            End Set
        End Property

        Public Property DefaultOffice() As Boolean
            Get
                Return m_DefaultOffice
            End Get
            Set(ByVal Value As Boolean)
                m_DefaultOffice = Value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                m_Enabled = Value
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

#End Region

    End Class
End Namespace
