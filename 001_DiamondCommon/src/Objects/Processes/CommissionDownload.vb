Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Interfaces
Imports Diamond.Common.Constants

Namespace Objects.Processes

    <DataContract(Name:="DownloadXML", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    Partial Public Class CommissionDownloadXML
        Inherits InsObject

#Region "Enums"

#End Region

#Region "Fields"

        ''' <summary>
        ''' Company id has a DataField but no DataMember, so it is read from company_id but never
        ''' written to the DownloadXML contract.
        ''' </summary>
        <DataField("company_id", True)>
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' The contract names are fixed by Name, not by the property names. Renaming a property
        ''' leaves the output alone, but changing a Name changes the XML element.
        ''' </summary>
        <DataField("naic", True)>
        <DataMember(Name:="NAIC", EmitDefaultValue:=False)>
        Protected m_Naic As String

        ''' <summary>
        ''' The creation date is kept as text, so it is written exactly as the string holds it, with
        ''' no date formatting here.
        ''' </summary>
        <DataField("creation_date", True)>
        <DataMember(Name:="CREATION_DATE", EmitDefaultValue:=False)>
        Protected m_CreationDate As String
        <DataMember(Name:="AgentSummary", EmitDefaultValue:=False)>
        Private m_AgentSummary As InsCollection(Of AgentSummry)

#End Region

        Public Sub New()
        End Sub

#Region "Properties"
        Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get

            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, NameOf(CompanyId), True)
            End Set
        End Property
        Property Naic As String
            Get
                Return m_Naic
            End Get

            Set(value As String)
                SetFieldValue(m_Naic, value, NameOf(Naic), True)
            End Set
        End Property
        Property CreationDate As String
            Get
                Return m_CreationDate
            End Get

            Set(value As String)
                SetFieldValue(m_CreationDate, value, NameOf(CreationDate), True)
            End Set
        End Property

#Region "Collections of Child Objects"
        ''' <summary>
        ''' The contract name of this class is DownloadXML, not its class name. The getter creates
        ''' an empty collection on first read, so a caller never gets Nothing, even after setting
        ''' Nothing.
        ''' </summary>
        Property AgentSummary As InsCollection(Of AgentSummry)
            Get
                If m_AgentSummary Is Nothing Then
                    ' The empty collection is stored straight into the field, not through
                    ' SetFieldValue.
                    m_AgentSummary = New InsCollection(Of AgentSummry)
                End If
                Return m_AgentSummary
            End Get
            Set(value As InsCollection(Of AgentSummry))
                SetFieldValue(m_AgentSummary, value, NameOf(AgentSummary), False)
            End Set
        End Property

#End Region

#End Region

#Region "Serialization"

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Sets NULL values when the property is an empty string but the empty string is not desired.</remarks>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)


        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)


        End Sub

#End Region

    End Class

    ''' <summary>
    ''' One transaction line inside an agent summary. Its contract element names are the upper-case
    ''' column-style names given in each DataMember.
    ''' </summary>
    <DataContract(Name:="TransDetail", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    Public Class TransDetail
        Inherits InsObject

#Region "Enums"

#End Region

#Region "Fields"

        <DataField("insureds_name", True)>
        <DataMember(Name:="INSUREDS_NAME", EmitDefaultValue:=False)>
        Protected m_InsuredName As String

        <DataField("policy_number", True)>
        <DataMember(Name:="POLICY_NUMBER", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        ''' <summary>
        ''' Both integer codes are omitted from the contract when they are 0 and read back as 0.
        ''' </summary>
        <DataField("line_of_business", True)>
        <DataMember(Name:="LINE_OF_BUSINESS", EmitDefaultValue:=False)>
        Protected m_LineOfBusiness As Integer

        <DataField("company_code", True)>
        <DataMember(Name:="COMPANY_CODE", EmitDefaultValue:=False)>
        Protected m_CompanyCode As String

        ''' <summary>
        ''' All three dates are held as text, and the serialization hooks below do not touch them.
        ''' An empty date string is therefore written as an empty element, while Nothing is omitted.
        ''' </summary>
        <DataField("trans_eff_dt", True)>
        <DataMember(Name:="TRANS_EFF_DT", EmitDefaultValue:=False)>
        Protected m_TransEffectiveDate As String

        <DataField("trans_type_code", True)>
        <DataMember(Name:="TRANS_TYPE_CODE", EmitDefaultValue:=False)>
        Protected m_TransTypeCode As Integer

        <DataField("policy_eff_dt", True)>
        <DataMember(Name:="POLICY_EFF_DT", EmitDefaultValue:=False)>
        Protected m_PolicyEffectiveDate As String

        <DataField("policy_exp_dt", True)>
        <DataMember(Name:="POLICY_EXP_DT", EmitDefaultValue:=False)>
        Protected m_PolicyExpirationDate As String

        ''' <summary>
        ''' Each amount is set on its own, and this class computes none of them from the others. A
        ''' zero amount is omitted from the contract and reads back as 0.
        ''' </summary>
        <DataField("policy_gross_amount", True)>
        <DataMember(Name:="POLICY_GROSS_AMOUNT", EmitDefaultValue:=False)>
        Protected m_PolicyGrossAmount As Decimal

        <DataField("commission_rate", True)>
        <DataMember(Name:="COMMISSION_RATE", EmitDefaultValue:=False)>
        Protected m_CommissionRate As Decimal

        <DataField("commission_amount", True)>
        <DataMember(Name:="COMMISSION_AMOUNT", EmitDefaultValue:=False)>
        Protected m_CommissionAmount As Decimal

#End Region

        Public Sub New()
        End Sub

#Region "Properties"
        Property InsuredName As String
            Get
                Return m_InsuredName
            End Get

            Set(value As String)
                SetFieldValue(m_InsuredName, value, NameOf(InsuredName), True)
            End Set
        End Property
        Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get

            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, NameOf(PolicyNumber), True)
            End Set
        End Property
        Property LineOfBusiness As Integer
            Get
                Return m_LineOfBusiness
            End Get

            Set(value As Integer)
                SetFieldValue(m_LineOfBusiness, value, NameOf(LineOfBusiness), True)
            End Set
        End Property
        Property CompanyCode As String
            Get
                Return m_CompanyCode
            End Get

            Set(value As String)
                SetFieldValue(m_CompanyCode, value, NameOf(CompanyCode), True)
            End Set
        End Property
        Property TransEffectiveDate As String
            Get
                Return m_TransEffectiveDate
            End Get

            Set(value As String)
                SetFieldValue(m_TransEffectiveDate, value, NameOf(TransEffectiveDate), True)
            End Set
        End Property
        Property TransTypeCode As Integer
            Get
                Return m_TransTypeCode
            End Get

            Set(value As Integer)
                SetFieldValue(m_TransTypeCode, value, NameOf(TransTypeCode), True)
            End Set
        End Property
        Property PolicyEffectiveDate As String
            Get
                Return m_PolicyEffectiveDate
            End Get

            Set(value As String)
                SetFieldValue(m_PolicyEffectiveDate, value, NameOf(PolicyEffectiveDate), True)
            End Set
        End Property
        Property PolicyExpirationDate As String
            Get
                Return m_PolicyExpirationDate
            End Get

            Set(value As String)
                SetFieldValue(m_PolicyExpirationDate, value, NameOf(PolicyExpirationDate), True)
            End Set
        End Property
        Property PolicyGrossAmount As Decimal
            Get
                Return m_PolicyGrossAmount
            End Get

            Set(value As Decimal)
                SetFieldValue(m_PolicyGrossAmount, value, NameOf(PolicyGrossAmount), True)
            End Set
        End Property
        Property CommissionRate As Decimal
            Get
                Return m_CommissionRate
            End Get

            Set(value As Decimal)
                SetFieldValue(m_CommissionRate, value, NameOf(CommissionRate), True)
            End Set
        End Property
        Property CommissionAmount As Decimal
            Get
                Return m_CommissionAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CommissionAmount, value, NameOf(CommissionAmount), True)
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Sets NULL values when the property is an empty string but the empty string is not desired.</remarks>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' Only these three strings are blanked to Nothing. Empty or whitespace-only values are
            ' then omitted from the output.
            If String.IsNullOrWhiteSpace(m_InsuredName) Then m_InsuredName = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyCode) Then m_CompanyCode = Nothing
            ' The flag is cleared here and again after writing, so the object leaves serialization
            ' with m_UserSelected False whatever it held before. Deserialization does not clear
            ' it.
            m_UserSelected = False
        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This restores "" after writing, so the live object never keeps the Nothing set just
            ' for serialization. Whitespace-only text comes back as "".
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_CompanyCode Is Nothing Then m_CompanyCode = String.Empty
            m_UserSelected = False
        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Omitted members deserialize as Nothing. These three are mapped to "" so callers can
            ' use them as strings straight away.
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_CompanyCode Is Nothing Then m_CompanyCode = String.Empty
        End Sub

#End Region

    End Class

    <DataContract(Name:="AgentSummry", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    Partial Public Class AgentSummry
        Inherits InsObject

#Region "Enums"

#End Region

#Region "Fields"

        <DataField("agent_number", True)>
        <DataMember(Name:="AGENT_NUMBER", EmitDefaultValue:=False)>
        Protected m_AgentNumber As String

        ''' <summary>
        ''' The totals are stored as given, and nothing here derives them from TransDetails.
        ''' </summary>
        <DataField("total_items", True)>
        <DataMember(Name:="TOTAL_ITEMS", EmitDefaultValue:=False)>
        Protected m_TotalItems As Integer

        <DataField("total_gross_amt", True)>
        <DataMember(Name:="TOTAL_GROSS_AMT", EmitDefaultValue:=False)>
        Protected m_TotalGrossAmount As Decimal

        ''' <summary>
        ''' The column total_commis_amt, the field and the member TOTAL_COM_AMT use three different
        ''' names. Each must match its own side: the column for loading and the member name for the
        ''' XML.
        ''' </summary>
        <DataField("total_commis_amt", True)>
        <DataMember(Name:="TOTAL_COM_AMT", EmitDefaultValue:=False)>
        Protected m_TotalCommissionAmount As Decimal

        <DataField("statement_dt", True)>
        <DataMember(Name:="STATEMENT_DT", EmitDefaultValue:=False)>
        Protected m_StatementDate As String
        <DataMember(Name:="TransDetails", EmitDefaultValue:=False)>
        Private m_TransDetails As InsCollection(Of TransDetail)

#End Region

        Public Sub New()

        End Sub

#Region "Properties"
        ''' <summary>
        ''' The getter creates an empty collection on first read, so a caller never gets Nothing,
        ''' even after setting Nothing.
        ''' </summary>
        Property TransDetails As InsCollection(Of TransDetail)
            Get
                If m_TransDetails Is Nothing Then
                    m_TransDetails = New InsCollection(Of TransDetail)
                End If
                Return m_TransDetails
            End Get
            Set(value As InsCollection(Of TransDetail))
                SetFieldValue(m_TransDetails, value, NameOf(TransDetails), False)
            End Set
        End Property

        Property AgentNumber As String
            Get
                Return m_AgentNumber
            End Get
            Set(value As String)
                SetFieldValue(m_AgentNumber, value, NameOf(AgentNumber), True)
            End Set
        End Property
        Property TotalItems As Integer
            Get
                Return m_TotalItems
            End Get
            Set(value As Integer)
                SetFieldValue(m_TotalItems, value, NameOf(TotalItems), True)
            End Set
        End Property

        Property TotalGrossAmount As Decimal
            Get
                Return m_TotalGrossAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_TotalGrossAmount, value, NameOf(TotalGrossAmount), True)
            End Set
        End Property
        Property TotalCommissionAmount As Decimal
            Get
                Return m_TotalCommissionAmount
            End Get

            Set(value As Decimal)
                SetFieldValue(m_TotalCommissionAmount, value, NameOf(TotalCommissionAmount), True)
            End Set
        End Property
        Property StatementDate As String
            Get
                Return m_StatementDate
            End Get

            Set(value As String)
                SetFieldValue(m_StatementDate, value, NameOf(StatementDate), True)
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Sets NULL values when the property is an empty string but the empty string is not desired.</remarks>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' An empty or whitespace-only agent number becomes Nothing, so AGENT_NUMBER is omitted
            ' from the output.
            If String.IsNullOrWhiteSpace(m_AgentNumber) Then m_AgentNumber = Nothing
        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' This restores "" after writing, so the live object does not keep the Nothing set for
            ' serialization.
            If m_AgentNumber Is Nothing Then m_AgentNumber = String.Empty

        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' An omitted AGENT_NUMBER deserializes as Nothing, and this maps it back to "".
            If m_AgentNumber Is Nothing Then m_AgentNumber = String.Empty


        End Sub

#End Region

    End Class
End Namespace
