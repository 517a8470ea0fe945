Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' Feature close reason record: an enabled flag, a CLUE disposition code and an ORM autofill
    ''' flag on top of the base fields.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimFeatureCloseReason

        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Same wire-name rule as the other members: the DataMember name equals the property name.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureCloseReasonId")> _
        Private m_ClaimFeatureCloseReasonId As Integer

        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean

        ''' <summary>
        ''' After loading from a row, this is an empty string when the column is NULL; it is Nothing
        ''' only on an object built with the parameterless constructor.
        ''' </summary>
        <DataMember(Name:="CLUEDispCode")> _
        Private m_CLUEDispCode As String

        ''' <summary>
        ''' Stays 0 when the column is absent or NULL, so 0 means no close action was supplied.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureCloseActionId")> _
        Private m_ClaimFeatureCloseActionId As Integer

        <DataMember(Name:="AutofillORMInformation")> _
        Private m_AutofillORMInformation As Boolean

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Hands drv.Row to the base DataRow constructor; drv must not be Nothing.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The columns are read in a fixed order, and an exception from any of them (a missing
        ''' column or a NULL Boolean) leaves only the earlier properties set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Late-bound assignment to Integer: a NULL id throws InvalidCastException.
            ClaimFeatureCloseReasonId = dr("claimfeatureclosereason_id")
            ' Description and CLUEDispCode use Convert.ToString, so a NULL becomes an empty
            ' string. The Boolean columns have no such fallback and throw InvalidCastException on
            ' NULL.
            Description = Convert.ToString(dr("dscr"))
            ' This table names the flag "is_enabled", not "enabled". The wire name stays
            ' "Enabled".
            Enabled = Convert.ToBoolean(dr("is_enabled"))
            CLUEDispCode = Convert.ToString(dr("clue_disp_code"))
            AutofillORMInformation = Convert.ToBoolean(dr("autofill_orm_information"))
            ' The column is optional. Contains is checked first, so a query without it skips the
            ' indexer, which would throw ArgumentException. AndAlso short-circuits, so IsDBNull
            ' runs only when the column exists.
            If dr.Table.Columns.Contains("claimfeaturecloseaction_id") AndAlso Not IsDBNull(dr("claimfeaturecloseaction_id")) Then
                ' Convert.ToInt32 rounds fractional values to the nearest even integer, so a
                ' decimal 2.5 becomes 2 and 3.5 becomes 4.
                ClaimFeatureCloseActionId = Convert.ToInt32(dr("claimfeaturecloseaction_id"))
            End If
        End Sub

        Public Property ClaimFeatureCloseReasonId() As Integer
            Get
                Return m_ClaimFeatureCloseReasonId
            End Get

            Set(ByVal value As Integer)
                m_ClaimFeatureCloseReasonId = value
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

        Public Property CLUEDispCode() As String
            Get
                Return m_CLUEDispCode
            End Get

            Set(ByVal value As String)
                m_CLUEDispCode = value
            End Set
        End Property

        Public Property ClaimFeatureCloseActionId() As Integer
            Get
                Return m_ClaimFeatureCloseActionId
            End Get

            Set(ByVal value As Integer)
                m_ClaimFeatureCloseActionId = value
            End Set
        End Property

        Public Property AutofillORMInformation() As Boolean
            Get
                Return m_AutofillORMInformation
            End Get

            Set(ByVal value As Boolean)
                m_AutofillORMInformation = value
            End Set
        End Property

    End Class
End Namespace
