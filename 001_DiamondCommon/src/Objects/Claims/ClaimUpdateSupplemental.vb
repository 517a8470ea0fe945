' Carries the extra details of a claim update alongside a ClaimUpdateEventType value. These
' details are the claim control, claimant, feature and transaction numbers, previous and current
' PersonnelData, a validation object, and ids for attachments, milestones, status, policy form and
' payee. Unlike the table-backed claim objects, it has only DataMember attributes with no
' DataField or DataTable, so its fields have wire names but no column names. Every setter goes
' through SetFieldValue, and its three serialization hooks are empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims
    ''' <summary>
    ''' Most wire names start lower case, but the last three (PolicyFormNum, FromFNOLSubmission,
    ''' ClaimPayeeId) start upper case; peers match on these exact strings, so their casing must be
    ''' kept as is.
    ''' </summary>
    <Serializable()> <DataContract(Name:="ClaimUpdateSupplemental", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimUpdateSupplemental
        Inherits InsObject

#Region " Fields "
        ''' <summary>
        ''' With EmitDefaultValue False, an eventType equal to the enum's zero value is not written,
        ''' and a reader that finds it missing leaves it at that zero value.
        ''' </summary>
        <DataMember(Name:="eventType", EmitDefaultValue:=False)> Protected m_eventType As ClaimUpdateEventType
        <DataMember(Name:="claimControlId", EmitDefaultValue:=False)> Protected m_claimControlId As Integer
        <DataMember(Name:="claimantNum", EmitDefaultValue:=False)> Protected m_claimantNum As Integer
        <DataMember(Name:="featureNum", EmitDefaultValue:=False)> Protected m_featureNum As Integer
        <DataMember(Name:="transactionNum", EmitDefaultValue:=False)> Protected m_transactionNum As Integer
        <DataMember(Name:="attachmentId", EmitDefaultValue:=False)> Protected m_attachmentId As Integer
        ''' <summary>
        ''' Both personnel records start as Nothing and, while Nothing, are left out of the
        ''' serialized form, so a reader must expect either one to be Nothing.
        ''' </summary>
        <DataMember(Name:="previousPersonnel", EmitDefaultValue:=False)> Protected m_previousPersonnel As PersonnelData = Nothing
        <DataMember(Name:="currentPersonnel", EmitDefaultValue:=False)> Protected m_currentPersonnel As PersonnelData = Nothing
        ''' <summary>
        ''' Starts at -1, which differs from the Integer default, so it is written unless a caller
        ''' sets it to 0. Field initializers run with the constructor, which neither
        ''' DataContractSerializer nor the Serializable formatters call, so a deserialized instance
        ''' holds -1 only when the stream carries it, and an omitted member reads as 0.
        ''' </summary>
        <DataMember(Name:="xactwareStatusExportTypeId", EmitDefaultValue:=False)> Protected m_xactwareStatusExportTypeId As Integer = -1
        ''' <summary>
        ''' The explicit 0 equals the Integer default, so a 0 here is never written and reads back
        ''' as 0.
        ''' </summary>
        <DataMember(Name:="attachmentTypeId", EmitDefaultValue:=False)> Protected m_attachmentTypeId As Integer = 0
        <DataMember(Name:="milestoneCompletedRuleId", EmitDefaultValue:=False)> Protected m_milestoneCompletedRuleId As Integer
        <DataMember(Name:="milestoneTypeId", EmitDefaultValue:=False)> Protected m_milestoneTypeId As Integer
        <DataMember(Name:="claimControlStatusId", EmitDefaultValue:=False)> Protected m_claimControlStatusId As Integer
        ''' <summary>
        ''' Like the personnel records, the validation object is omitted while Nothing and arrives
        ''' as Nothing in that case.
        ''' </summary>
        <DataMember(Name:="diamondValidation", EmitDefaultValue:=False)> Protected m_diamondValidation As DiamondValidation = Nothing
        <DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)> Protected m_PolicyFormNum As Integer
        ''' <summary>
        ''' False is omitted on the wire, so a reader cannot tell an explicit False from a missing
        ''' member; both leave the field False.
        ''' </summary>
        <DataMember(Name:="FromFNOLSubmission", EmitDefaultValue:=False)> Protected m_FromFNOLSubmission As Boolean
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> Protected m_ClaimPayeeId As Integer
#End Region

#Region " Public Properties "
        Public Property eventType() As ClaimUpdateEventType
            Get
                Return m_eventType
            End Get
            Set(ByVal value As ClaimUpdateEventType)
                SetFieldValue(m_eventType, value, "eventType", True)
            End Set
        End Property

        Public Property claimControlId() As Integer
            Get
                Return m_claimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_claimControlId, value, "claimControlId", True)
            End Set
        End Property

        Public Property claimantNum() As Integer
            Get
                Return m_claimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_claimantNum, value, "claimantNum", True)
            End Set
        End Property

        Public Property featureNum() As Integer
            Get
                Return m_featureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_featureNum, value, "featureNum", True)
            End Set
        End Property

        Public Property transactionNum() As Integer
            Get
                Return m_transactionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_transactionNum, value, "transactionNum", True)
            End Set
        End Property

        Public Property attachmentId() As Integer
            Get
                Return m_attachmentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_attachmentId, value, "attachmentId", True)
            End Set
        End Property

        Public Property previousPersonnel() As PersonnelData
            Get
                Return m_previousPersonnel
            End Get
            Set(ByVal value As PersonnelData)
                SetFieldValue(m_previousPersonnel, value, "previousPersonnel", True)
            End Set
        End Property

        Public Property currentPersonnel() As PersonnelData
            Get
                Return m_currentPersonnel
            End Get
            Set(ByVal value As PersonnelData)
                SetFieldValue(m_currentPersonnel, value, "currentPersonnel", True)
            End Set
        End Property

        Public Property xactwareStatusExportTypeId() As Integer
            Get
                Return m_xactwareStatusExportTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_xactwareStatusExportTypeId, value, "xactwareStatusExportTypeId", True)
            End Set
        End Property

        Public Property attachmentTypeId() As Integer
            Get
                Return m_attachmentTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_attachmentTypeId, value, "attachmentTypeId", True)
            End Set
        End Property

        Public Property milestoneCompletedRuleId() As Integer
            Get
                Return m_milestoneCompletedRuleId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_milestoneCompletedRuleId, value, "milestoneCompletedRuleId", True)
            End Set
        End Property

        Public Property milestoneTypeId() As Integer
            Get
                Return m_milestoneTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_milestoneTypeId, value, "milestoneTypeId", True)
            End Set
        End Property

        Public Property claimControlStatusId() As Integer
            Get
                Return m_claimControlStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_claimControlStatusId, value, "claimControlStatusId", True)
            End Set
        End Property

        Public Property diamondValidation() As DiamondValidation
            Get
                Return m_diamondValidation
            End Get
            Set(ByVal value As DiamondValidation)
                SetFieldValue(m_diamondValidation, value, "diamondValidation", True)
            End Set
        End Property

        Public Property PolicyFormNum As Integer
            Get
                Return m_PolicyFormNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyFormNum, value, "PolicyFormNum", True)
            End Set
        End Property

        ''' <summary>
        ''' This property is flagged when the occurrences are from the FNOL submission
        ''' </summary>
        Public Property FromFNOLSubmission As Boolean
            Get
                Return m_FromFNOLSubmission
            End Get
            Set(value As Boolean)
                SetFieldValue(m_FromFNOLSubmission, value, "FromFNOLSubmission", True)
            End Set
        End Property

        ''' <summary>
        ''' This represents the payee id associated with the claim when the Distribute function is initiated
        ''' </summary>
        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

#End Region

#Region " Methods "
        ''' <summary>
        ''' All three hooks are empty, so this class applies no conversion of its own before
        ''' writing, after writing or after reading, unlike the blank-to-Nothing handling that Form
        ''' does.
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
