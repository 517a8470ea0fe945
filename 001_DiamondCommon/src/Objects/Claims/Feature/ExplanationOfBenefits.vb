Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Feature

    ''' <summary>
    ''' The last DataTable argument lists claimcontrol_id, claimant_num, claimfeature_num and
    ''' claimexplanationofbenefits_num, the columns of the first four fields below. Both
    ''' Serializable and DataContract are applied, and the serialization callbacks in Methods run
    ''' under either serializer.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="ClaimExplanationOfBenefits", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimExplanationOfBenefits", "", "claimcontrol_id, claimant_num, claimfeature_num, claimexplanationofbenefits_num")> _
    Public Class ExplanationOfBenefits
        Inherits Diamond.Common.Objects.InsObject

#Region " Member Variables "

        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero Integer or Decimal, DateTime.MinValue, False or
        ''' Nothing is left out of the output, and the receiver then holds the type default. A
        ''' receiver cannot tell an explicit zero from a value that was never set.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' Second of the four columns named in the DataTable attribute. Like the other Integer
        ''' members, a value of 0 is not written, so a receiver that finds no ClaimantNum element
        ''' reads 0.
        ''' </summary>
        <DataField("claimant_num")> _
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' Third of the four DataTable columns. Receivers match on the DataMember Name,
        ''' ClaimFeatureNum, not on the field name. Renaming the field alone leaves the serialized
        ''' form unchanged, but changing the Name argument changes the element receivers expect.
        ''' </summary>
        <DataField("claimfeature_num")> _
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' Fourth DataTable column. The four field declarations appear in the same order as the
        ''' column list in the attribute.
        ''' </summary>
        <DataField("claimexplanationofbenefits_num")> _
        <DataMember(Name:="ClaimExplanationOfBenefitsNum", EmitDefaultValue:=False)> _
        Protected m_ClaimExplanationOfBenefitsNum As Integer

        ''' <summary>
        ''' The DataField argument holds the column spelling, medicalprovider_id, and the DataMember
        ''' Name holds the element spelling, MedicalProviderId. A rename has to keep both strings in
        ''' step with the other side that uses them.
        ''' </summary>
        <DataField("medicalprovider_id")> _
        <DataMember(Name:="MedicalProviderId", EmitDefaultValue:=False)> _
        Protected m_MedicalProviderId As Integer

        ''' <summary>
        ''' A DateReceived left at DateTime.MinValue is not written. The receiver then also holds
        ''' MinValue, so an unset date comes through a round trip unchanged.
        ''' </summary>
        <DataField("date_received")> _
        <DataMember(Name:="DateReceived", EmitDefaultValue:=False)> _
        Protected m_DateReceived As System.DateTime

        ''' <summary>
        ''' DateOfService is stored apart from the ServiceDateFrom and ServiceDateTo range. Nothing
        ''' in this class derives one from the others.
        ''' </summary>
        <DataField("date_of_service")> _
        <DataMember(Name:="DateOfService", EmitDefaultValue:=False)> _
        Protected m_DateOfService As System.DateTime

        ''' <summary>
        ''' Nothing here checks that ServiceDateFrom is on or before ServiceDateTo. The setters
        ''' store whatever value they are given.
        ''' </summary>
        <DataField("service_date_from")> _
        <DataMember(Name:="ServiceDateFrom", EmitDefaultValue:=False)> _
        Protected m_ServiceDateFrom As System.DateTime

        ''' <summary>
        ''' Same rules as ServiceDateFrom: MinValue is left out on send and read back as MinValue on
        ''' receipt.
        ''' </summary>
        <DataField("service_date_to")> _
        <DataMember(Name:="ServiceDateTo", EmitDefaultValue:=False)> _
        Protected m_ServiceDateTo As System.DateTime

        ''' <summary>
        ''' One of four String fields that the serialization callbacks in Methods normalize. A new
        ''' object holds Nothing here because there is no initializer, until a setter or a callback
        ''' changes it.
        ''' </summary>
        <DataField("check_number")> _
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> _
        Protected m_CheckNumber As String

        ''' <summary>
        ''' Unlike the other members, DatePaid has no EmitDefaultValue:=False, so it is always
        ''' written, even when it is DateTime.MinValue.
        ''' </summary>
        <DataField("date_paid")> _
        <DataMember(Name:="DatePaid")> _
        Protected m_DatePaid As System.DateTime

        ''' <summary>
        ''' Normalized by the same callbacks as CheckNumber. For example, an Explanation of "" is
        ''' left out on send and becomes String.Empty on both the sending and the receiving object.
        ''' </summary>
        <DataField("explanation")> _
        <DataMember(Name:="Explanation", EmitDefaultValue:=False)> _
        Protected m_Explanation As String

        ''' <summary>
        ''' Third of the four normalized strings. A value with content, such as " x ", is sent as it
        ''' stands, spaces included, because only whitespace-only text is cleared.
        ''' </summary>
        <DataField("condition")> _
        <DataMember(Name:="Condition", EmitDefaultValue:=False)> _
        Protected m_Condition As String

        ''' <summary>
        ''' The Decimal amounts from here through m_AmountPaid are stored independently. No member
        ''' in this class computes one from the others or checks that they add up, and a value of
        ''' zero is not written.
        ''' </summary>
        <DataField("amount_billed")> _
        <DataMember(Name:="AmountBilled", EmitDefaultValue:=False)> _
        Protected m_AmountBilled As Decimal

        <DataField("amount_allowed")> _
        <DataMember(Name:="AmountAllowed", EmitDefaultValue:=False)> _
        Protected m_AmountAllowed As Decimal

        ''' <summary>
        ''' No range check on this amount appears in this class, so a negative value is stored and
        ''' sent like any other nonzero value.
        ''' </summary>
        <DataField("amount_not_covered")> _
        <DataMember(Name:="AmountNotCovered", EmitDefaultValue:=False)> _
        Protected m_AmountNotCovered As Decimal

        <DataField("deductible")> _
        <DataMember(Name:="Deductible", EmitDefaultValue:=False)> _
        Protected m_Deductible As Decimal

        <DataField("interest_amount")> _
        <DataMember(Name:="InterestAmount", EmitDefaultValue:=False)> _
        Protected m_InterestAmount As Decimal

        <DataField("benefits_applied")> _
        <DataMember(Name:="BenefitsApplied", EmitDefaultValue:=False)> _
        Protected m_BenefitsApplied As Decimal

        <DataField("copay")> _
        <DataMember(Name:="CoPay", EmitDefaultValue:=False)> _
        Protected m_CoPay As Decimal

        ''' <summary>
        ''' TotalAmount is a stored value, not a sum of the amounts above. Setting AmountBilled or
        ''' CoPay leaves it unchanged.
        ''' </summary>
        <DataField("total_amount")> _
        <DataMember(Name:="TotalAmount", EmitDefaultValue:=False)> _
        Protected m_TotalAmount As Decimal

        ''' <summary>
        ''' AmountPaid and TotalAmount are separate members. A receiver that finds only one of them
        ''' reads the other as 0.
        ''' </summary>
        <DataField("amount_paid")> _
        <DataMember(Name:="AmountPaid", EmitDefaultValue:=False)> _
        Protected m_AmountPaid As Decimal

        ''' <summary>
        ''' The column is detailstatuscode_id, but the field and DataMember drop the Id suffix.
        ''' DetailStatusCode is the name that appears in serialized output.
        ''' </summary>
        <DataField("detailstatuscode_id")> _
        <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)> _
        Protected m_DetailStatusCode As Integer

        ''' <summary>
        ''' The fields from here through m_BatchIdentifier are Private, unlike the Protected ones
        ''' above. Derived classes must use the properties, which call SetFieldValue.
        ''' </summary>
        <DataField("claimconditioncategorytype_id")> _
        <DataMember(Name:="ClaimConditionCategoryTypeId", EmitDefaultValue:=False)> _
        Private m_ClaimConditionCategoryTypeId As Integer

        ''' <summary>
        ''' Private like the fields after it, so a derived class reaches this value only through the
        ''' ClaimConditionTypeId property.
        ''' </summary>
        <DataField("claimconditiontype_id")> _
        <DataMember(Name:="ClaimConditionTypeId", EmitDefaultValue:=False)> _
        Private m_ClaimConditionTypeId As Integer

        ''' <summary>
        ''' Zero is omitted like the other Integer members, so a receiver cannot tell an unlinked
        ''' transaction from transaction number 0.
        ''' </summary>
        <DataField("claimtransaction_num")> _
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionNum As Integer

        <DataField("claimreasontype_id")> _
        <DataMember(Name:="ClaimReasonTypeId", EmitDefaultValue:=False)> _
        Private m_ClaimReasonTypeId As Integer

        ''' <summary>
        ''' FileIdentifier is an Integer, while BatchIdentifier below is a String. Only
        ''' BatchIdentifier takes part in the whitespace handling of the callbacks.
        ''' </summary>
        <DataField("file_identifier")> _
        <DataMember(Name:="FileIdentifier", EmitDefaultValue:=False)> _
        Private m_FileIdentifier As Integer

        ''' <summary>
        ''' Fourth of the strings normalized by the callbacks, and the only Private one among them.
        ''' </summary>
        <DataField("batch_identifier")> _
        <DataMember(Name:="BatchIdentifier", EmitDefaultValue:=False)> _
        Private m_BatchIdentifier As String

        ''' <summary>
        ''' The 1800-01-01 initializer is not the DateTime default, so this value is still sent
        ''' despite EmitDefaultValue:=False. Only DateTime.MinValue is dropped. A received object
        ''' that lacked the member keeps MinValue, not 1800-01-01, because field initializers do not
        ''' run on deserialization.
        ''' </summary>
        <DataField("pcadded_date")> _
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
        Protected m_PCAddedDate As Date = New Date(1800, 1, 1)

        ''' <summary>
        ''' Stored separately from m_PerIncidentCopayApplied. Setting the amount does not change the
        ''' flag, so a nonzero amount can sit beside a False flag.
        ''' </summary>
        <DataField("per_incident_copay_amount")> _
        <DataMember(Name:="PerIncidentCopayAmount", EmitDefaultValue:=False)> _
        Protected m_PerIncidentCopayAmount As Decimal

        ''' <summary>
        ''' False is the Boolean default, so a value of False is not sent and the receiver reads it
        ''' as False.
        ''' </summary>
        <DataField("per_incident_copay_applied")> _
        <DataMember(Name:="PerIncidentCopayApplied", EmitDefaultValue:=False)> _
        Protected m_PerIncidentCopayApplied As Boolean

#End Region

#Region " Properties "

        ''' <summary>
        ''' Each getter in this region returns its field directly. Each setter passes the field, the
        ''' new value, the property name as a string and a Boolean to the inherited SetFieldValue.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' The literal "ClaimControlId" must track the property name by hand, because
                ' renaming the property does not update the string.
                Me.SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimExplanationOfBenefitsNum As Integer
            Get
                Return m_ClaimExplanationOfBenefitsNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimExplanationOfBenefitsNum, value, "ClaimExplanationOfBenefitsNum", True)
            End Set
        End Property

        Public Property MedicalProviderId As Integer
            Get
                Return m_MedicalProviderId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MedicalProviderId, value, "MedicalProviderId", True)
            End Set
        End Property

        ''' <summary>
        ''' Date in Visual Basic is System.DateTime, so the Date property type and SetFieldValue(Of
        ''' System.DateTime) refer to the same type.
        ''' </summary>
        Public Property DateReceived As Date
            Get
                Return m_DateReceived
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of System.DateTime)(m_DateReceived, value, "DateReceived", True)
            End Set
        End Property

        Public Property DateOfService As Date
            Get
                Return m_DateOfService
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of System.DateTime)(m_DateOfService, value, "DateOfService", True)
            End Set
        End Property

        Public Property ServiceDateFrom As Date
            Get
                Return m_ServiceDateFrom
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of System.DateTime)(m_ServiceDateFrom, value, "ServiceDateFrom", True)
            End Set
        End Property

        Public Property ServiceDateTo As Date
            Get
                Return m_ServiceDateTo
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of System.DateTime)(m_ServiceDateTo, value, "ServiceDateTo", True)
            End Set
        End Property

        ''' <summary>
        ''' On a new object this can return Nothing until a callback has run. After serializing or
        ''' deserializing, it returns String.Empty in place of Nothing or whitespace-only text.
        ''' </summary>
        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(value As String)
                ' A value set here keeps its whitespace until the object is serialized. "   " is
                ' stored as given and cleared only by OnSerializingMethod.
                Me.SetFieldValue(Of System.String)(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Because DatePaid is always written, a receiver gets an explicit MinValue element for an
        ''' unset payment date rather than a missing one.
        ''' </summary>
        Public Property DatePaid As Date
            Get
                Return m_DatePaid
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of System.DateTime)(m_DatePaid, value, "DatePaid", True)
            End Set
        End Property

        Public Property Explanation As String
            Get
                Return m_Explanation
            End Get
            Set(value As String)
                Me.SetFieldValue(Of System.String)(m_Explanation, value, "Explanation", True)
            End Set
        End Property

        Public Property Condition As String
            Get
                Return m_Condition
            End Get
            Set(value As String)
                Me.SetFieldValue(Of System.String)(m_Condition, value, "Condition", True)
            End Set
        End Property

        ''' <summary>
        ''' AmountBilled has no link to AmountAllowed or AmountPaid in this class. Each setter
        ''' updates only its own field.
        ''' </summary>
        Public Property AmountBilled As Decimal
            Get
                Return m_AmountBilled
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AmountBilled, value, "AmountBilled", True)
            End Set
        End Property

        Public Property AmountAllowed As Decimal
            Get
                Return m_AmountAllowed
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AmountAllowed, value, "AmountAllowed", True)
            End Set
        End Property

        Public Property AmountNotCovered As Decimal
            Get
                Return m_AmountNotCovered
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AmountNotCovered, value, "AmountNotCovered", True)
            End Set
        End Property

        Public Property Deductible As Decimal
            Get
                Return m_Deductible
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Deductible, value, "Deductible", True)
            End Set
        End Property

        Public Property InterestAmount As Decimal
            Get
                Return m_InterestAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_InterestAmount, value, "InterestAmount", True)
            End Set
        End Property

        Public Property BenefitsApplied As Decimal
            Get
                Return m_BenefitsApplied
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_BenefitsApplied, value, "BenefitsApplied", True)
            End Set
        End Property

        Public Property CoPay As Decimal
            Get
                Return m_CoPay
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_CoPay, value, "CoPay", True)
            End Set
        End Property

        Public Property TotalAmount As Decimal
            Get
                Return m_TotalAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_TotalAmount, value, "TotalAmount", True)
            End Set
        End Property

        Public Property AmountPaid As Decimal
            Get
                Return m_AmountPaid
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AmountPaid, value, "AmountPaid", True)
            End Set
        End Property

        Public Property DetailStatusCode As Integer
            Get
                Return m_DetailStatusCode
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_DetailStatusCode, value, "DetailStatusCode", True)
            End Set
        End Property

        Public Property ClaimConditionCategoryTypeId As Integer
            Get
                Return m_ClaimConditionCategoryTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimConditionCategoryTypeId, value, "ClaimConditionCategoryTypeId", True)
            End Set
        End Property

        Public Property ClaimConditionTypeId As Integer
            Get
                Return m_ClaimConditionTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimConditionTypeId, value, "ClaimConditionTypeId", True)
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property ClaimReasonTypeId As Integer
            Get
                Return m_ClaimReasonTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimReasonTypeId, value, "ClaimReasonTypeId", True)
            End Set
        End Property

        Public Property FileIdentifier As Integer
            Get
                Return m_FileIdentifier
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FileIdentifier, value, "FileIdentifier", True)
            End Set
        End Property

        Public Property BatchIdentifier As String
            Get
                Return m_BatchIdentifier
            End Get
            Set(value As String)
                Me.SetFieldValue(Of System.String)(m_BatchIdentifier, value, "BatchIdentifier", True)
            End Set
        End Property

        ''' <summary>
        ''' On a new object this returns 1800-01-01 from the initializer. On a deserialized object
        ''' whose sender left the member out, it returns DateTime.MinValue.
        ''' </summary>
        Public Property PCAddedDate As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(value As Date)
                ' This is the only setter here that passes False rather than True as the last
                ' argument to SetFieldValue.
                Me.SetFieldValue(Of Date)(m_PCAddedDate, value, "PCAddedDate", False)
            End Set
        End Property

        Public Property PerIncidentCopayAmount As Decimal
            Get
                Return m_PerIncidentCopayAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PerIncidentCopayAmount, value, "PerIncidentCopayAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' A received True means the sender held True. A missing member always reads as False.
        ''' </summary>
        Public Property PerIncidentCopayApplied As Boolean
            Get
                Return m_PerIncidentCopayApplied
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_PerIncidentCopayApplied, value, "PerIncidentCopayApplied", True)
            End Set
        End Property

#End Region

#Region " Methods "

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' -- Serialization --
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' Runs before the fields are written. Blank or whitespace-only text is set to Nothing
            ' so that EmitDefaultValue:=False leaves it out of the output. For example, a
            ' CheckNumber of "   " is not sent at all. The fields are written directly, so
            ' SetFieldValue is not called for these changes.
            If String.IsNullOrWhiteSpace(Me.m_CheckNumber) = True Then Me.m_CheckNumber = Nothing
            ' IsNullOrWhiteSpace is True for "" as well, so an empty Explanation is also cleared
            ' to Nothing before it would be written.
            If String.IsNullOrWhiteSpace(Me.m_Explanation) = True Then Me.m_Explanation = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Condition) = True Then Me.m_Condition = Nothing
            ' BatchIdentifier is Private but is cleared here directly, the same way as the
            ' Protected strings.
            If String.IsNullOrWhiteSpace(Me.m_BatchIdentifier) = True Then Me.m_BatchIdentifier = Nothing

        End Sub

        ''' <summary>
        ''' The serializer finds these callbacks by their attributes, so Friend access does not stop
        ''' them from running.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Runs on the sending object after it has been written. Every Nothing among the four
            ' strings becomes String.Empty, including values that were already Nothing before
            ' serializing. After a send, these fields never hold Nothing or whitespace-only text,
            ' and "   " is left as String.Empty.
            If Me.m_CheckNumber Is Nothing Then Me.m_CheckNumber = String.Empty
            ' A value with content, such as "Paid in full", passes through both callbacks
            ' unchanged. Only Nothing is replaced.
            If Me.m_Explanation Is Nothing Then Me.m_Explanation = String.Empty
            If Me.m_Condition Is Nothing Then Me.m_Condition = String.Empty
            If Me.m_BatchIdentifier Is Nothing Then Me.m_BatchIdentifier = String.Empty

        End Sub

        ''' <summary>
        ''' This runs after all members have been read, so the checks below see the final received
        ''' values.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' A string member that was not sent stays Nothing on the receiving side, because the
            ' serializer does not run constructors or field initializers. Setting String.Empty
            ' here makes the received object match the sender after OnSerializedMethod. Callers
            ' can then read these four strings without a null check.
            If Me.m_CheckNumber Is Nothing Then Me.m_CheckNumber = String.Empty
            If Me.m_Explanation Is Nothing Then Me.m_Explanation = String.Empty
            If Me.m_Condition Is Nothing Then Me.m_Condition = String.Empty
            ' After this line all four strings are non-Nothing. OnSerializedMethod gives the same
            ' result on the sender.
            If Me.m_BatchIdentifier Is Nothing Then Me.m_BatchIdentifier = String.Empty

        End Sub


#End Region

    End Class

End Namespace
