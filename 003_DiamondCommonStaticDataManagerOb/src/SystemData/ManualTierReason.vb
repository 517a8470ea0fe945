' Holds one manual tier reason row on top of the table-ordered description base type. It adds an
' integer id, a CompanyStateLob link id, and two date pairs: a New effective/expiration pair and a
' Renewal effective/expiration pair. The DataRow and DataRowView constructors pass the row to the
' base, and the load override fills the six type-specific values. The parameterless constructor
' leaves them at their defaults: 0 for the ids and Date.MinValue for the dates.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization


Namespace SystemData

    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ManualTierReason
        Inherits GenericTableOrderDescriptionSystemObject

        <DataMemberAttribute(Name:="ManualTierReasonId")> _
        Private m_ManualTierReasonId As Integer

        <DataMemberAttribute(Name:="CompanyStateLobId")> _
        Private m_CompanyStateLobId As Integer

        ''' <summary>
        ''' Each of the four Date fields stays at Date.MinValue until a row load or a setter assigns
        ''' it, so callers cannot tell an unset date from a real one by type alone.
        ''' </summary>
        <DataMemberAttribute(Name:="NewEffectiveDate")> _
        Private m_NewEffectiveDate As Date

        <DataMemberAttribute(Name:="NewExpirationDate")> _
        Private m_NewExpirationDate As Date

        <DataMemberAttribute(Name:="RenewalEffectiveDate")> _
        Private m_RenewalEffectiveDate As Date

        <DataMemberAttribute(Name:="RenewalExpirationDate")> _
        Private m_RenewalExpirationDate As Date

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Columns are assigned top to bottom. If one read fails, the properties before it already
        ''' hold their new values and the rest keep their old ones.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull in either integer column throws InvalidCastException.
            ManualTierReasonId = CType(dr("manualtierreason_id"), Integer)
            CompanyStateLobId = CType(dr("companystatelob_id"), Integer)
            ' Convert.ToDateTime passes a DateTime value through unchanged and parses a string
            ' with the current culture. It throws InvalidCastException on DBNull, so every date
            ' column must be filled.
            NewEffectiveDate = Convert.ToDateTime(dr("new_effective_date"))
            NewExpirationDate = Convert.ToDateTime(dr("new_expiration_date"))
            ' The Renewal properties are read from the ren_ prefixed columns, whose names do not
            ' match the property names.
            RenewalEffectiveDate = Convert.ToDateTime(dr("ren_effective_date"))
            RenewalExpirationDate = Convert.ToDateTime(dr("ren_expiration_date"))
        End Sub

        Public Property ManualTierReasonId() As Integer
            Get
                Return m_ManualTierReasonId
            End Get
            Set(ByVal value As Integer)
                m_ManualTierReasonId = value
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
        Public Property NewEffectiveDate() As Date
            Get
                Return m_NewEffectiveDate
            End Get
            Set(ByVal value As Date)
                m_NewEffectiveDate = value
            End Set
        End Property

        Public Property NewExpirationDate() As Date
            Get
                Return m_NewExpirationDate
            End Get
            Set(ByVal value As Date)
                m_NewExpirationDate = value
            End Set
        End Property

        Public Property RenewalEffectiveDate() As Date
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal value As Date)
                m_RenewalEffectiveDate = value
            End Set
        End Property

        Public Property RenewalExpirationDate() As Date
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal value As Date)
                m_RenewalExpirationDate = value
            End Set
        End Property
    End Class

End Namespace
