' Holds one link row pairing a recipient type id with a form version id and a flag for requiring
' SMS authentication. It derives directly from StaticDataObjectBase, skipping the generic system
' object bases the other types here use, but keeps the same constructor pattern and load override.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class RecipientTypeFormVersionLink
		Inherits Diamond.Common.StaticDataManager.Objects.StaticDataObjectBase
#Region "Fields"
        ''' <summary>
        ''' Serialized as RecipientTypeId although the field is named m_RecipientType.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RecipientTypeId")> _
        Private m_RecipientType As Integer

        <System.Runtime.Serialization.DataMember(Name:="FormVersionId")> _
        Private m_FormVersionId As Integer

        <System.Runtime.Serialization.DataMember(Name:="RequireSmsAuthentication")> _
        Private m_RequireSmsAuthentication As Boolean

#End Region

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub
		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub
#End Region

#Region "Public Methods"

		''' <summary>
		''' All three columns must be present and non-null; recipienttype_id is read first, so a
		''' failure there leaves FormVersionId and the flag untouched.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RecipientTypeId = CType(dr("recipienttype_id"), Integer)
            Me.FormVersionId = CType(dr("formversion_id"), Integer)
            ' CType to Boolean accepts a bit column's Boolean or a number, with only 0 giving
            ' False.
            Me.RequireSmsAuthentication = CType(dr("require_sms_authentication"), Boolean)

		End Sub

#End Region

        Public Property RecipientTypeId() As Integer
            Get
                Return m_RecipientType
            End Get
            Set(ByVal value As Integer)
                m_RecipientType = value
            End Set
        End Property

        Public Property FormVersionId() As Integer
            Get
                Return m_FormVersionId
            End Get
            Set(ByVal value As Integer)
                m_FormVersionId = value
            End Set
        End Property

        Public Property RequireSmsAuthentication() As Boolean
            Get
                Return m_RequireSmsAuthentication
            End Get
            Set(ByVal value As Boolean)
                m_RequireSmsAuthentication = value
            End Set
        End Property
	End Class


End Namespace
