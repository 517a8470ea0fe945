Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' CLUE operator record: the base description, an id and an enabled flag.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimClueOperator

        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Serialized under the same name as the property, so the wire contract matches the public
        ''' member.
        ''' </summary>
        <DataMember(Name:="ClaimClueOperatorId")> _
        Private m_ClaimClueOperatorId As Integer

        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean

        ''' <summary>
        ''' Leaves ClaimClueOperatorId at 0 and Enabled at False until the properties are set.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes the view's underlying row to the DataRow overload of the base constructor, so
        ''' both constructors load from the same row; drv must not be Nothing.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Late-bound conversion from Object: a numeric column converts, while a NULL (DBNull)
            ' throws InvalidCastException.
            ClaimClueOperatorId = dr("claimclueoperator_id")
            ' "enabled" must be non-null. Bit, numeric and "True"/"False" text convert, and
            ' anything else throws.
            Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

        Public Property ClaimClueOperatorId() As Integer
            Get
                Return m_ClaimClueOperatorId
            End Get

            Set(ByVal value As Integer)
                m_ClaimClueOperatorId = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get

            Set(ByVal value As Boolean)
                m_Enabled = value
            End Set
        End Property

    End Class
End Namespace
