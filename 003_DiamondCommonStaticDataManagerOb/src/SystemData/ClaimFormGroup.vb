' Represents one claim form group lookup row. The base class keeps the shared description data,
' and this type adds the group id and an enabled flag, both read from the row in
' LoadObjectSpecificFromDataRow.
Imports System.Runtime.Serialization
Namespace SystemData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimFormGroup
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        <System.Runtime.Serialization.DataMember(Name:="ClaimFormGroupId")> Private m_ClaimFormGroupId As Integer
        ''' <summary>
        ''' The data contract serializer writes only fields marked DataMember. Any new field needs
        ''' this attribute to travel with the object.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Enabled")> Private m_Enabled As Boolean
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' The DataRowView is unwrapped to its Row, so both row-based constructors give the
            ' base the same DataRow.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ClaimFormGroupId = CInt(dr("claimformgroup_id"))
            ' Convert.ToBoolean maps a numeric 0 to False and any other number, such as 1, to
            ' True. A DBNull value throws InvalidCastException.
            Me.Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

#End Region

#Region " Properties "


        Public Property ClaimFormGroupId() As Integer
            Get
                Return m_ClaimFormGroupId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimFormGroupId = Value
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

#End Region

    End Class
End Namespace
