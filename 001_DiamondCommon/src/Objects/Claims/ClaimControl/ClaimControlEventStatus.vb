' Holds one row of the ClaimControlEventStatusHistory table for the data layer and for
' data-contract serialization. Each column is a protected field that carries a DataMember name for
' the wire and a DataField column name. Each public property reads its field directly and writes
' through the inherited SetFieldValue, passing the property name and True, so all changes go
' through one shared path. The two coinsurance members travel with the object but have no column
' mapping. The three serialization hooks are empty, so no field is adjusted before or after
' serialization.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' Class representing the ClaimControlEventStatusHistory table values.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimControlEventStatusHistory"), DataTable("Connection_Company", "ClaimControlEventStatusHistory", "claimcontroleventstatushistory_id", New String() {"claimcontroleventstatushistory_id"})>
    Public Class ClaimControlEventStatus
        Inherits InsTableObject

#Region "Table Columns."
        ''' <summary>
        ''' Every member here uses EmitDefaultValue:=False. A value still at its type default is
        ''' left out of the serialized output: 0 for the integers and the decimal, Nothing for a
        ''' string. The receiver then gets that default back.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlEventStatusHistoryId"), DataField("claimcontroleventstatushistory_id")>
        Protected m_ClaimControlEventStatusHistoryId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId"), DataField("claimcontrol_id")>
        Protected m_ClaimControlId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimEventStatusTypeId"), DataField("claimeventstatustype_id")>
        Protected m_ClaimEventStatusTypeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="UsersId"), DataField("users_id")>
        Protected m_UsersId As Integer
        ''' <summary>
        ''' This date column and the four string columns below pass True as a second DataField
        ''' argument; the four integer columns above do not.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SentDate"), DataField("sent_date", True)>
        Protected m_SentDate As InsDateTime
        <DataMember(EmitDefaultValue:=False, Name:="XactwareAssignmentTypeDescription"), DataField("xactwareassignmenttype_dscr", True)>
        Protected m_XactwareAssignmentTypeDescription As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="XactwareClaimAppraisalStatusDescription"), DataField("xactwareclaimappraisalstatus_dscr", True)>
        Protected m_XactwareClaimAppraisalStatusDescription As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="XactwareStatusExportTypeDescription"), DataField("xactwarestatusexporttype_dscr", True)>
        Protected m_XactwareStatusExportTypeDescription As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="ClaimAppraiserDisplayName"), DataField("claimappraiser_display_name", True)>
        Protected m_ClaimAppraiserDisplayName As String = String.Empty
        ''' <summary>
        ''' This field and the next have DataMember but no DataField. They are serialized with the
        ''' object but are not bound to a column of the table.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CoinsurancePenaltyAmount")>
        Protected m_CoinsurancePenaltyAmount As Decimal = 0
        <DataMember(EmitDefaultValue:=False, Name:="CoinsurancePenaltyCalculation")>
        Protected m_CoinsurancePenaltyCalculation As String = String.Empty

#End Region

        ''' <summary>
        ''' Unique Id of the ClaimControlEvent status.
        ''' </summary>
        Public Property ClaimControlEventStatusHistoryId As Integer
            Get
                Return m_ClaimControlEventStatusHistoryId
            End Get
            Set(value As Integer)
                ' Every setter in this class has this shape: backing field, new value, property
                ' name as a string literal, and True. The compiler does not tie the literal to the
                ' property, so a rename must update it by hand.
                SetFieldValue(m_ClaimControlEventStatusHistoryId, value, "ClaimControlEventStatusHistoryId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unique id of the ClaimControl table the Eventstatus entry is associated with.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unique number to identify the type of status from the CodesClaimEventStatusType.
        ''' </summary>
        Public Property ClaimEventStatusTypeId As Integer
            Get
                Return m_ClaimEventStatusTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimEventStatusTypeId, value, "ClaimEventStatusTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unique Id of the users that sends the claim status.
        ''' </summary>
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        ''' <summary>
        ''' Date the claim status was sent.
        ''' </summary>
        Public Property SentDate As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(value As InsDateTime)
                ' SentDate is the only date here. Unlike the dates in ClaimDOI, it gets no
                ' empty-to-nothing conversion around serialization.
                SetFieldValue(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Xactware Assignment Type Description
        ''' </summary>
        Public Property XactwareAssignmentTypeDescription As String
            Get
                Return m_XactwareAssignmentTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(m_XactwareAssignmentTypeDescription, value, "XactwareAssignmentTypeDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Xactware Claim Appraisal Status Description
        ''' </summary>
        Public Property XactwareClaimAppraisalStatusDescription As String
            Get
                Return m_XactwareClaimAppraisalStatusDescription
            End Get
            Set(value As String)
                SetFieldValue(m_XactwareClaimAppraisalStatusDescription, value, "XactwareClaimAppraisalStatusDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Xactware Export Status Type Description
        ''' </summary>
        Public Property XactwareStatusExportTypeDescription As String
            Get
                Return m_XactwareStatusExportTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(m_XactwareStatusExportTypeDescription, value, "XactwareStatusExportTypeDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Appraiser Display Name
        ''' </summary>
        Public Property ClaimAppraiserDisplayName As String
            Get
                Return m_ClaimAppraiserDisplayName
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimAppraiserDisplayName, value, "ClaimAppraiserDisplayName", True)
            End Set
        End Property

        ''' <summary>
        ''' Coinsurance Penalty Amount
        ''' </summary>
        Public Property CoinsurancePenaltyAmount As Decimal
            Get
                Return m_CoinsurancePenaltyAmount
            End Get
            Set(value As Decimal)
                ' Because of EmitDefaultValue:=False, a zero penalty is not serialized and reads
                ' back as 0. On the wire, zero and absent cannot be told apart.
                SetFieldValue(m_CoinsurancePenaltyAmount, value, "CoinsurancePenaltyAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Coinsurance Penalty Calculation
        ''' </summary>
        Public Property CoinsurancePenaltyCalculation As String
            Get
                Return m_CoinsurancePenaltyCalculation
            End Get
            Set(value As String)
                SetFieldValue(m_CoinsurancePenaltyCalculation, value, "CoinsurancePenaltyCalculation", True)
            End Set
        End Property

#Region "ver 2.0 - serialization methods"
        ''' <summary>
        ''' These hooks run at their stages of data-contract serialization but contain no code. Each
        ''' field keeps whatever value it holds through every stage, including Nothing for a string.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

    End Class
End Namespace
