' Holds one recoupment row: its id, a CompanyStateLob id, a recoupment type id and an
' effective/expiration date pair, read from a data row. It derives from GenericSystemObject rather
' than a description base, and every field is serialized under an explicit data-contract name.
Namespace SystemData
    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Recoupment
        Inherits GenericSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="RecoupmentId")> _
        Private m_RecoupmentId As Integer

        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId")> _
        Private m_CompanyStateLobId As Integer

        <System.Runtime.Serialization.DataMember(Name:="EffectiveDate")> _
        Private m_EffectiveDate As DateTime

        <System.Runtime.Serialization.DataMember(Name:="ExpirationDate")> _
        Private m_ExpirationDate As DateTime

        <System.Runtime.Serialization.DataMember(Name:="RecoupmentTypeId")> _
        Private m_RecoupmentTypeId As Integer
#End Region

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Passes the view's underlying row on, so views and rows load identically.
		''' </summary>
		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub
#End Region

#Region "Public Methods"

		''' <summary>
		''' Columns are read in the order the fields are declared, and a failing conversion stops
		''' the load with earlier properties already assigned.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RecoupmentId = CType(dr("recoupment_id"), Integer)
			Me.CompanyStateLobId = CType(dr("companystatelob_id"), Integer)
            ' The dates come from eff_date and exp_date through Convert.ToDateTime, which passes a
            ' stored DateTime through and parses strings with the current culture; nulls throw
            ' InvalidCastException.
            Me.EffectiveDate = Convert.ToDateTime(dr("eff_date"))
            Me.ExpirationDate = Convert.ToDateTime(dr("exp_date"))
            ' Read from recoupmenttype_id, the same column name RecoupmentType loads its id from.
            Me.RecoupmentTypeId = CType(dr("recoupmenttype_id"), Integer)
		End Sub

#End Region

#Region "Public Properties"

        Public Property RecoupmentId() As Integer
            Get
                Return m_RecoupmentId
            End Get
            Set(ByVal value As Integer)
                m_RecoupmentId = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        Public Property EffectiveDate() As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As DateTime)
                m_EffectiveDate = value
            End Set
        End Property

        ''' <summary>
        ''' No check ties ExpirationDate to EffectiveDate; both keep exactly what the row supplied.
        ''' </summary>
        Public Property ExpirationDate() As DateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As DateTime)
                m_ExpirationDate = value
            End Set
        End Property

        Public Property RecoupmentTypeId() As Integer
            Get
                Return m_RecoupmentTypeId
            End Get
            Set(ByVal value As Integer)
                m_RecoupmentTypeId = value
            End Set
        End Property
#End Region

	End Class
End Namespace
