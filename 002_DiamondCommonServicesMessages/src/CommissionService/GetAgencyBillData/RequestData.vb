' Selects agency bill data for one agency between a start and an end date, with a flag to include
' paid transactions.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Commission

Namespace CommissionService.GetAgencyBillData
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' An AgencyId of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                m_AgencyId = Value
            End Set
        End Property

        ''' <summary>
        ''' StartDate and EndDate are passed as given; nothing here orders them or fills in a
        ''' missing end.
        ''' </summary>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As InsDateTime
        Public Property StartDate() As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_StartDate = Value
            End Set
        End Property

        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As InsDateTime
        Public Property EndDate() As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_EndDate = Value
            End Set
        End Property

        ''' <summary>
        ''' IncludePaidTransactions defaults to False, and a False value is omitted from the
        ''' message. Leaving it unset and setting it to False therefore send the same request.
        ''' </summary>
        <DataMember(Name:="IncludePaidTransactions", EmitDefaultValue:=False)>
        Private m_IncludePaidTransactions As Boolean
        Public Property IncludePaidTransactions() As Boolean
            Get
                Return m_IncludePaidTransactions
            End Get
            Set(ByVal Value As Boolean)
                m_IncludePaidTransactions = Value
            End Set
        End Property

#End Region
    End Class
End Namespace
