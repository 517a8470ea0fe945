' Defines three serializable claim data objects. ClaimTransactionData is a container that holds a
' nested transaction and a financials object. It exposes them as properties and also through a
' Children registry of named getter/setter pairs, built on first use. ClaimISOErrorLog and
' ScheduledPaymentCyclePayeeLink are flat records: each field carries a DataField column name for
' the table named in the class's DataTable attribute, and a DataMember name for serialized output.
' ClaimISOErrorLog normalizes its string and dates around serialization. Blank values are written
' in their null form, then the live object and each deserialized copy are put back into their
' empty form.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

	<Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimTransactionData")>
	Public Class ClaimTransactionData
		Inherits InsObject

#Region " Fields "

		''' <summary>
		''' With EmitDefaultValue:=False this member is left out of the serialized data while it is
		''' Nothing, so a deserialized copy also holds Nothing.
		''' </summary>
		<DataMember(Name:="Transaction", EmitDefaultValue:=False)>
		Protected m_Transaction As Transaction.TransactionData

		<DataMember(Name:="Financials", EmitDefaultValue:=False)>
		Protected m_Financials As [Financials]

		''' <summary>
		''' Kept out of serialization. On a deserialized copy it starts as Nothing, and the Children
		''' getter rebuilds it on first use.
		''' </summary>
		<NonSerialized()>
		Private m_Children As Children(Of ClaimTransactionData)

#End Region

#Region " Properties "

		Public Property Transaction() As Transaction.TransactionData
			Get
				Return m_Transaction
			End Get
			Set(ByVal value As Transaction.TransactionData)
				' The flag passed to SetFieldValue is False for the two nested objects in this
				' class, while the column-backed fields in the other classes of this file pass
				' True.
				SetFieldValue(m_Transaction, value, "Transaction", False)
			End Set
		End Property

		Public Property Financials() As [Financials]
			Get
				Return m_Financials
			End Get
			Set(ByVal value As [Financials])
				SetFieldValue(m_Financials, value, "Financials", False)
			End Set
		End Property

		''' <summary>
		''' Builds the registry once per instance, seeded from the base class's children, then adds
		''' Transaction and Financials by name. The lambdas read and write through the public
		''' properties, so an assignment made through the registry still goes through SetFieldValue.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of ClaimTransactionData)(MyBase.Children)
					m_Children.Add(Of Transaction.TransactionData)("Transaction", Function(x) x.Transaction, Sub(x, y) x.Transaction = y)
					m_Children.Add(Of [Financials])("Financials", Function(x) x.Financials, Sub(x, y) x.Financials = y)
				End If
				Return m_Children
			End Get
		End Property

#End Region

#Region " Event Methods "

		''' <summary>
		''' The hooks are empty because this class has no strings or dates of its own to normalize;
		''' nested data contract objects run their own callbacks when they are written or read.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

#End Region

	End Class

    ''' <summary>
    ''' Flat record mapped to the ClaimISOErrorLog table with claimisoerrorlog_id as its key; it has
    ''' no Children registry.
    ''' </summary>
    <Serializable> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimISOErrorLog")>
    <DataTable("connection_company", "ClaimISOErrorLog", "claimisoerrorlog_id", "claimisoerrorlog_id")>
    Public Class ClaimISOErrorLog
        Inherits InsObject


#Region " Fields "

        ''' <summary>
        ''' The field and property are named MedicareClaimResponseFileId, but they map to column
        ''' claimisoerrorlog_id and member ClaimISOErrorLogId, and the setter passes
        ''' ClaimISOErrorLogId to SetFieldValue. Use those names when matching columns or serialized
        ''' data.
        ''' </summary>
        <DataField("claimisoerrorlog_id"), DataMember(Name:="ClaimISOErrorLogId", EmitDefaultValue:=False)>
        Protected m_MedicareClaimResponseFileId As IdValue

        <DataField("processed_date"), DataMember(Name:="ProcessedDate", EmitDefaultValue:=False)>
        Protected m_ProcessedDate As InsDateTime

        <DataField("claim_number"), DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String

        <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As InsDateTime

        <DataField("last_modified_date"), DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As InsDateTime

#End Region

#Region " Properties "

        Public Property MedicareClaimResponseFileId() As IdValue
            Get
                ' Created on first read, so this getter never returns Nothing, even when no id was
                ' loaded or deserialized.
                If m_MedicareClaimResponseFileId Is Nothing Then m_MedicareClaimResponseFileId = New IdValue()
                Return m_MedicareClaimResponseFileId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_MedicareClaimResponseFileId, value, "ClaimISOErrorLogId", True)
            End Set
        End Property

        Public Property ProcessedDate() As InsDateTime
            Get
                ' Unlike the id, the date getters return the field as stored and create nothing.
                Return m_ProcessedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ProcessedDate, value, "ProcessedDate", True)
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        Public Property PCAddedDate() As InsDateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        Public Property LastModifiedDate() As InsDateTime
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_LastModifiedDate, value, "LastModifiedDate", True)
            End Set
        End Property

#End Region

#Region " Event Methods "

        ''' <summary>
        ''' Runs before writing. A blank or whitespace-only claim number becomes Nothing, which
        ''' EmitDefaultValue:=False then omits, and each empty date is switched to its nothing
        ''' state.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
                m_ClaimNumber = Nothing
            End If
            If m_ProcessedDate.IsEmpty Then
                m_ProcessedDate.SetToNothing()
            End If
            If m_PCAddedDate.IsEmpty Then
                m_PCAddedDate.SetToNothing()
            End If
            If m_LastModifiedDate.IsEmpty Then
                m_LastModifiedDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Undoes the pre-write step on the live object. Example: a claim number of three spaces
        ''' becomes Nothing before writing and String.Empty here, so the original spaces are not
        ''' restored.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_ProcessedDate.IsNothing Then
                m_ProcessedDate.SetToEmpty()
            End If
            If m_PCAddedDate.IsNothing Then
                m_PCAddedDate.SetToEmpty()
            End If
            If m_LastModifiedDate.IsNothing Then
                m_LastModifiedDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Gives a freshly read object the same values the live object ends with. A claim number
        ''' missing from the data reads as String.Empty, and a missing date reads as empty rather
        ''' than nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_ProcessedDate.IsNothing Then
                m_ProcessedDate.SetToEmpty()
            End If
            If m_PCAddedDate.IsNothing Then
                m_PCAddedDate.SetToEmpty()
            End If
            If m_LastModifiedDate.IsNothing Then
                m_LastModifiedDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

#Region " ScheduledPaymentCycle "

    ''' <summary>
    ''' Link record with three Integer columns and no IdValue key. It inherits InsTableObject rather
    ''' than InsObject and has no serialization hooks, because Integer fields need no
    ''' blank-to-nothing conversion.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimScheduledPaymentCyclePayeeLink")>
    <DataTable("connection_company", "ClaimScheduledPaymentCycleClaimPayeeLink", "", "claimscheduledpaymentcycle_id", "claimpayee_id", "claimpayeetype_id")>
    Public Class ScheduledPaymentCyclePayeeLink
        Inherits InsTableObject

#Region " Constructors "

#End Region

#Region " Fields "

        ''' <summary>
        ''' With EmitDefaultValue:=False a value of 0 is left out when written and reads back as 0,
        ''' so a zero and an absent value look the same after a round trip.
        ''' </summary>
        <DataField("claimscheduledpaymentcycle_id"), DataMember(Name:="ClaimScheduledPaymentCycleId", EmitDefaultValue:=False)>
        Protected m_ClaimScheduledPaymentCycleId As Integer

        <DataField("claimpayee_id"), DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Integer

        <DataField("claimpayeetype_id"), DataMember(Name:="ClaimPayeeTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeTypeId As Integer

#End Region

#Region " Properties "

        Public Property ClaimScheduledPaymentCycleId() As Integer
            Get
                Return m_ClaimScheduledPaymentCycleId
            End Get
            Set(ByVal value As Integer)
                ' Uses the explicit Of Integer form of SetFieldValue and passes True, like the
                ' other column-backed setters.
                SetFieldValue(Of Integer)(m_ClaimScheduledPaymentCycleId, value, "ClaimScheduledPaymentCycleId", True)
            End Set
        End Property

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property ClaimPayeeTypeId() As Integer
            Get
                Return m_ClaimPayeeTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeTypeId, value, "ClaimPayeeTypeId", True)
            End Set
        End Property

#End Region

    End Class

#End Region


End Namespace
