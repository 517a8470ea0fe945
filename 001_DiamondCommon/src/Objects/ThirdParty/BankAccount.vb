' Defines two data-contract records, ClaimControl for a claim's header and ClaimTransaction for
' one payment line, both deriving from InsObject. Every property reads its protected backing field
' directly and writes through the inherited SetFieldValue, passing the field, the property name
' and True. Because each member uses EmitDefaultValue:=False, zero numbers, False flags, default
' dates and Nothing strings are left out of the serialized output. ClaimControl adds serialization
' callbacks that turn blank ClaimNumber and CloseReason into Nothing just before writing, and back
' into String.Empty afterwards and after reading.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' This class is the structure for the record that will be inserted by GW to FTP to DMS/BPM
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ThirdPartyClaimControl")>
    Public Class ClaimControl

        Inherits InsObject

        ''' <summary>
        ''' Integer IDs default to 0, and with EmitDefaultValue:=False a value of 0 is not written,
        ''' so the receiver cannot tell an unset ID from an ID of 0.
        ''' </summary>
        <Attributes.DataField("claimcatastrophe_id")>
        <DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheId As Integer

        Public Property ClaimCatastropheId As Integer
            Get
                Return m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                ' The setter never assigns the field itself, so any change to m_ClaimCatastropheId
                ' happens inside SetFieldValue. The name passed is the property name, not the
                ' DataField column name, and every setter in this file follows the same form.
                SetFieldValue(Of Integer)(m_ClaimCatastropheId, value, "ClaimCatastropheId", True)
            End Set
        End Property

        ''' <summary>
        ''' Starts as String.Empty rather than Nothing. An empty string is not the default value for
        ''' String, so it would be written as an empty element unless OnSerializingMethod clears it
        ''' first.
        ''' </summary>
        <Attributes.DataField("claim_number")>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String = String.Empty

        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        <Attributes.DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        <Attributes.DataField("claimlosstype_id")>
        <DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLossTypeId As Integer
        Public Property ClaimLossTypeId As Integer
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimLossTypeId, value, "ClaimLossTypeId", True)
            End Set
        End Property

        <Attributes.DataField("claimtype_id")>
        <DataMember(Name:="ClaimTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimTypeId As Integer
        Public Property ClaimTypeId As Integer
            Get
                Return m_ClaimTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimTypeId, value, "ClaimTypeId", True)
            End Set
        End Property

        <Attributes.DataField("closereason")>
        <DataMember(Name:="CloseReason", EmitDefaultValue:=False)>
        Protected m_CloseReason As String = String.Empty
        Public Property CloseReason As String
            Get
                Return m_CloseReason
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CloseReason, value, "CloseReason", True)
            End Set
        End Property

        ''' <summary>
        ''' An unset Date holds its default value, so it is omitted from the output in the same way
        ''' as a 0 ID.
        ''' </summary>
        <Attributes.DataField("closed_date")>
        <DataMember(Name:="ClosedDate", EmitDefaultValue:=False)>
        Protected m_ClosedDate As Date
        Public Property ClosedDate As Date
            Get
                Return m_ClosedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_ClosedDate, value, "ClosedDate", True)
            End Set
        End Property

        <Attributes.DataField("loss_date")>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Protected m_LossDate As Date
        Public Property LossDate As Date
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_LossDate, value, "LossDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The column name dscr and the contract name LossDescription are independent, so renaming
        ''' one leaves the other unchanged.
        ''' </summary>
        <Attributes.DataField("dscr")>
        <DataMember(Name:="LossDescription", EmitDefaultValue:=False)>
        Protected m_LossDescription As String = String.Empty
        Public Property LossDescription As String
            Get
                Return m_LossDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LossDescription, value, "LossDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the fields above, this one has only a contract name and no DataField attribute;
        ''' the same holds for FireDepartmentName, PoliceCaseNumber and WaiveLossHistoryReporting.
        ''' The serialization callbacks do not handle it, so a String.Empty value is written as an
        ''' empty element.
        ''' </summary>
        <DataMember(Name:="PoliceDepartmentName", EmitDefaultValue:=False)>
        Protected m_PoliceDepartmentName As String = String.Empty
        Public Property PoliceDepartmentName As String
            Get
                Return m_PoliceDepartmentName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PoliceDepartmentName, value, "PoliceDepartmentName", True)
            End Set
        End Property

        <DataMember(Name:="FireDepartmentName", EmitDefaultValue:=False)>
        Protected m_FireDepartmentName As String = String.Empty
        Public Property FireDepartmentName As String
            Get
                Return m_FireDepartmentName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FireDepartmentName, value, "FireDepartmentName", True)
            End Set
        End Property

        <DataMember(Name:="PoliceCaseNumber", EmitDefaultValue:=False)>
        Protected m_PoliceCaseNumber As String = String.Empty
        Public Property PoliceCaseNumber As String
            Get
                Return m_PoliceCaseNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PoliceCaseNumber, value, "PoliceCaseNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' False is the Boolean default and is omitted, so a reader sees the same result whether
        ''' the flag was False or absent.
        ''' </summary>
        <Attributes.DataField("in_suit")>
        <DataMember(Name:="InSuit", EmitDefaultValue:=False)>
        Protected m_InSuit As Boolean
        Public Property InSuit As Boolean
            Get
                Return m_InSuit
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_InSuit, value, "InSuit", True)
            End Set
        End Property


        ''' <summary>
        ''' Has no initializer, so it starts as Nothing and is omitted until set. The callbacks
        ''' below do not touch it, so it can still be Nothing after deserialization, unlike
        ''' ClaimNumber and CloseReason.
        ''' </summary>
        <Attributes.DataField("aplusclaimstatustype_code")>
        <DataMember(Name:="APlusClaimStatusTypeCode", EmitDefaultValue:=False)>
        Protected m_APlusClaimStatusTypeCode As String
        Public Property APlusClaimStatusTypeCode As String
            Get
                Return m_APlusClaimStatusTypeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_APlusClaimStatusTypeCode, value, "APlusClaimStatusTypeCode", True)
            End Set
        End Property

        <Attributes.DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        <Attributes.DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        <DataMember(Name:="WaiveLossHistoryReporting", EmitDefaultValue:=False)>
        Protected m_WaiveLossHistoryReporting As Boolean
        Public Property WaiveLossHistoryReporting As Boolean
            Get
                Return m_WaiveLossHistoryReporting
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_WaiveLossHistoryReporting, value, "WaiveLossHistoryReporting", True)
            End Set
        End Property

#Region " Custom Serialization "

        ''' <summary>
        ''' Runs before the serializer reads the fields. Whitespace-only values also count as blank:
        ''' a ClaimNumber of three spaces becomes Nothing and is omitted, and OnSerializedMethod
        ''' then sets it to String.Empty, so the spaces are lost on the live object too.
        ''' </summary>
        <OnSerializing()>
        Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
                'prevent empty XML tag in request
                m_ClaimNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CloseReason) Then
                'prevent empty XML tag in request
                m_CloseReason = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts back String.Empty for any field cleared above, so callers
        ''' keep seeing empty strings rather than Nothing. Without it, every serialization would
        ''' leave the object holding Nothing in these two fields.
        ''' </summary>
        <OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_CloseReason Is Nothing Then
                m_CloseReason = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' DataContract deserialization does not run constructors or field initializers, so a
        ''' member missing from the input stays Nothing. This resets ClaimNumber and CloseReason to
        ''' String.Empty so they match a newly constructed object.
        ''' </summary>
        <OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_CloseReason Is Nothing Then
                m_CloseReason = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Holds one claim transaction's amounts and identifiers. None of its fields has a DataField
    ''' attribute and there are no serialization callbacks. All members are numeric or dates, so
    ''' zero or default values are simply omitted.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ThirdPartyClaimTransaction")>
    Public Class ClaimTransaction

        Inherits InsObject

        ''' <summary>
        ''' An Amount of 0 is not written. A reader that finds no element leaves the field at 0, so
        ''' a zero amount still comes back as zero.
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal
        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
            End Set
        End Property

        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
        Protected m_CheckDate As Date
        Public Property CheckDate As Date
            Get
                Return m_CheckDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_CheckDate, value, "CheckDate", True)
            End Set
        End Property

        <DataMember(Name:="ClaimPayTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayTypeId As Integer
        Public Property ClaimPayTypeId As Integer
            Get
                Return m_ClaimPayTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayTypeId, value, "ClaimPayTypeId", True)
            End Set
        End Property

        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer
        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of DeductibleApplied, and this class enforces no relation between
        ''' the two values.
        ''' </summary>
        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)>
        Protected m_DeductibleAmount As Decimal
        Public Property DeductibleAmount As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_DeductibleAmount, value, "DeductibleAmount", True)
            End Set
        End Property

        <DataMember(Name:="DeductibleApplied", EmitDefaultValue:=False)>
        Protected m_DeductibleApplied As Decimal
        Public Property DeductibleApplied As Decimal
            Get
                Return m_DeductibleApplied
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_DeductibleApplied, value, "DeductibleApplied", True)
            End Set
        End Property

    End Class

End Namespace
