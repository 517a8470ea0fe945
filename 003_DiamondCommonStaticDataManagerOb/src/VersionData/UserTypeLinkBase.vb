Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public MustInherit Class UserTypeLinkBase
        Inherits VersionObjectBase

        ''' <summary>
        ''' Protected, so subclasses can set it directly. A direct write skips the ViewableOnEdit
        ''' setter that the row loader goes through.
        ''' </summary>
        <DataMember(Name:="ViewableOnEdit")> _
        Protected m_ViewableOnEdit As Boolean

        <DataMember(Name:="UserTypeId")> _
        Protected m_UserTypeId As Integer

        ''' <summary>
        ''' Leaves ViewableOnEdit False and UserTypeId 0 until they are set.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Both columns are required, and a NULL in either throws. viewable_on_edit accepts a
        ''' numeric value (1 gives True) or the text "True"/"False", but the text "1" throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' UserTypeId is assigned before viewable_on_edit is read. If that second conversion
            ' throws, the object keeps the new UserTypeId alongside its previous ViewableOnEdit.
            ' Convert.ToInt32 rounds a fractional value to the even integer, so 2.5 becomes 2 and
            ' 3.5 becomes 4.
            UserTypeId = Convert.ToInt32(dr("usertype_id"))
            ViewableOnEdit = Convert.ToBoolean(dr("viewable_on_edit"))
        End Sub

        Public Property ViewableOnEdit() As Boolean
            Get
                Return m_ViewableOnEdit
            End Get
            Set(ByVal value As Boolean)
                m_ViewableOnEdit = value
            End Set
        End Property

        Public Property UserTypeId() As Integer
            Get
                Return m_UserTypeId
            End Get
            Set(ByVal value As Integer)
                m_UserTypeId = value
            End Set
        End Property

    End Class
End Namespace
