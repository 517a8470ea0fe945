' Defines the data contracts for a third-party estimate message. The request carries loss and
' transaction identifiers, import and export XML, a total-loss flag, a set of decimal amounts, an
' estimate date, a transaction type code, a VIN and a list of impact points. The response returns
' a CCC transmission plus a saved flag. Request and Response wrap the two data classes as message
' contracts through the generic base classes. RequestData's callbacks handle four of its strings
' in order: blank values become Nothing before writing so they are omitted, and Nothing becomes
' String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessCCCEstimate


    ''' <summary>
    ''' The data-specific class representing a request for the ProcessCCCEstimate message 
    ''' that should be processed by the ThirdPartyService.
    ''' This is the class that client applications should use to populate the request properties.
    ''' Request-specific header info should be populated in the RequestDataBase class.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Class Members "
        ''' <summary>
        ''' Like the next three strings, this starts as String.Empty and is kept non-null by the
        ''' serialization callbacks, since field initializers do not run when the serializer creates
        ''' the object from a message.
        ''' </summary>
        <DataMember(Name:="LossReferenceID", EmitDefaultValue:=False)> Private m_LossReferenceID As String = String.Empty
        <DataMember(Name:="UniqueTransactionID", EmitDefaultValue:=False)> Private m_UniqueTransactionID As String = String.Empty
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> Private m_ImportXML As String = String.Empty
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> Private m_ExportXML As String = String.Empty
        ''' <summary>
        ''' EmitDefaultValue:=False drops False here and zero in each Decimal amount below, so a
        ''' receiver cannot tell an amount of 0 from one that was never set; both read as 0.
        ''' </summary>
        <DataMember(Name:="TotalLossFlag", EmitDefaultValue:=False)> Private m_TotalLossFlag As Boolean
        <DataMember(Name:="TotalAmount", EmitDefaultValue:=False)> Private m_TotalAmount As Decimal
        <DataMember(Name:="BettermentAmount", EmitDefaultValue:=False)> Private m_BettermentAmount As Decimal
        <DataMember(Name:="RelatedPriorDamageAmount", EmitDefaultValue:=False)> Private m_RelatedPriorDamageAmount As Decimal
        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)> Private m_DeductibleAmount As Decimal
        <DataMember(Name:="CustomerResponsibilityAmount", EmitDefaultValue:=False)> Private m_CustomerResponsibilityAmount As Decimal
        <DataMember(Name:="AppearanceAllowanceAmount", EmitDefaultValue:=False)> Private m_AppearanceAllowanceAmount As Decimal
        ''' <summary>
        ''' Each amount is stored exactly as given; no member of this class computes or checks
        ''' NetTotalAmount or the other net figures from the rest.
        ''' </summary>
        <DataMember(Name:="NetTotalAmount", EmitDefaultValue:=False)> Private m_NetTotalAmount As Decimal
        <DataMember(Name:="NetPreviousAmount", EmitDefaultValue:=False)> Private m_NetPreviousAmount As Decimal
        <DataMember(Name:="SupplementAmount", EmitDefaultValue:=False)> Private m_SupplementAmount As Decimal
        <DataMember(Name:="NetSupplementAmount", EmitDefaultValue:=False)> Private m_NetSupplementAmount As Decimal
        <DataMember(Name:="UnrelatedPriorDamageAmount", EmitDefaultValue:=False)> Private m_UnrelatedPriorDamageAmount As Decimal
        <DataMember(Name:="TaxAmount", EmitDefaultValue:=False)> Private m_TaxAmount As Decimal
        ''' <summary>
        ''' Date.MinValue, the default Date, is omitted from the message and is also what this field
        ''' holds after reading when the element is absent.
        ''' </summary>
        <DataMember(Name:="EstimateDate", EmitDefaultValue:=False)> Private m_EstimateDate As Date
        ''' <summary>
        ''' Initialized to String.Empty but not handled by the callbacks, so an empty code is
        ''' written as an empty element, and a message without this element leaves the field Nothing
        ''' after reading.
        ''' </summary>
        <DataMember(Name:="TransactionTypeCode", EmitDefaultValue:=False)> Private m_TransactionTypeCode As String = String.Empty
        ''' <summary>
        ''' Protected, with no initializer and no callback handling, so Vin is Nothing until it is
        ''' set, and a null value is omitted from the message.
        ''' </summary>
        <DataMember(Name:="Vin", EmitDefaultValue:=False)> Protected m_Vin As String
        ''' <summary>
        ''' Also starts as Nothing. The property hands out the list reference itself, so callers
        ''' that add items change the request directly. A null list is omitted, while an empty list
        ''' is still sent.
        ''' </summary>
        <DataMember(Name:="ImpactPoints", EmitDefaultValue:=False)> Protected m_ImpactPoints As Generic.List(Of String)
#End Region

#Region " Public Interface "
        Public Property LossReferenceID() As String
            Get
                Return m_LossReferenceID
            End Get
            Set
                m_LossReferenceID = Value
            End Set
        End Property
        Public Property UniqueTransactionID() As String
            Get
                Return m_UniqueTransactionID
            End Get
            Set
                m_UniqueTransactionID = Value
            End Set
        End Property
        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set
                m_ImportXML = Value
            End Set
        End Property
        Public Property ExportXML() As String
            Get
                Return m_ExportXML
            End Get
            Set
                m_ExportXML = Value
            End Set
        End Property
        ''' <summary>
        ''' An independent Boolean; nothing in this class ties it to any of the amount fields.
        ''' </summary>
        Public Property TotalLossFlag() As Boolean
            Get
                Return m_TotalLossFlag
            End Get
            Set
                m_TotalLossFlag = Value
            End Set
        End Property
        Public Property TotalAmount() As Decimal
            Get
                Return m_TotalAmount
            End Get
            Set
                m_TotalAmount = Value
            End Set
        End Property
        Public Property BettermentAmount() As Decimal
            Get
                Return m_BettermentAmount
            End Get
            Set
                m_BettermentAmount = Value
            End Set
        End Property
        Public Property RelatedPriorDamageAmount() As Decimal
            Get
                Return m_RelatedPriorDamageAmount
            End Get
            Set
                m_RelatedPriorDamageAmount = Value
            End Set
        End Property
        Public Property DeductibleAmount() As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set
                m_DeductibleAmount = Value
            End Set
        End Property
        Public Property CustomerResponsibilityAmount() As Decimal
            Get
                Return m_CustomerResponsibilityAmount
            End Get
            Set
                m_CustomerResponsibilityAmount = Value
            End Set
        End Property
        Public Property AppearanceAllowanceAmount() As Decimal
            Get
                Return m_AppearanceAllowanceAmount
            End Get
            Set
                m_AppearanceAllowanceAmount = Value
            End Set
        End Property
        Public Property NetTotalAmount() As Decimal
            Get
                Return m_NetTotalAmount
            End Get
            Set
                m_NetTotalAmount = Value
            End Set
        End Property
        Public Property NetPreviousAmount() As Decimal
            Get
                Return m_NetPreviousAmount
            End Get
            Set
                m_NetPreviousAmount = Value
            End Set
        End Property
        Public Property SupplementAmount() As Decimal
            Get
                Return m_SupplementAmount
            End Get
            Set
                m_SupplementAmount = Value
            End Set
        End Property
        Public Property NetSupplementAmount() As Decimal
            Get
                Return m_NetSupplementAmount
            End Get
            Set
                m_NetSupplementAmount = Value
            End Set
        End Property
        Public Property UnrelatedPriorDamageAmount() As Decimal
            Get
                Return m_UnrelatedPriorDamageAmount
            End Get
            Set
                m_UnrelatedPriorDamageAmount = Value
            End Set
        End Property
        Public Property TaxAmount() As Decimal
            Get
                Return m_TaxAmount
            End Get
            Set
                m_TaxAmount = Value
            End Set
        End Property
        ''' <summary>
        ''' Setting EstimateDate to Date.MinValue has the same effect as leaving it unset, because
        ''' that value is not sent.
        ''' </summary>
        Public Property EstimateDate() As Date
            Get
                Return m_EstimateDate
            End Get
            Set
                m_EstimateDate = Value
            End Set
        End Property
        Public Property TransactionTypeCode() As String
            Get
                Return m_TransactionTypeCode
            End Get
            Set(value As String)
                m_TransactionTypeCode = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the stored reference with no null check, unlike the four callback-managed
        ''' strings.
        ''' </summary>
        Public Property Vin() As String
            Get
                Return m_Vin
            End Get
            Set(value As String)
                m_Vin = value
            End Set
        End Property
        Public Property ImpactPoints() As Generic.List(Of String)
            Get
                Return m_ImpactPoints
            End Get
            Set(value As Generic.List(Of String))
                m_ImpactPoints = value
            End Set
        End Property
#End Region

#Region " Serialization "
        ''' <summary>
        ''' Runs before the fields are written and covers only LossReferenceID, UniqueTransactionID,
        ''' ImportXML and ExportXML: an empty or whitespace value, such as a single tab, becomes
        ''' Nothing so the element is left out.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_LossReferenceID) Then m_LossReferenceID = Nothing
            If String.IsNullOrWhiteSpace(m_UniqueTransactionID) Then m_UniqueTransactionID = Nothing
            If String.IsNullOrWhiteSpace(m_ImportXML) Then m_ImportXML = Nothing
            If String.IsNullOrWhiteSpace(m_ExportXML) Then m_ExportXML = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and puts String.Empty back into any of the four fields that
        ''' OnSerializingMethod set to Nothing, so the caller can keep using the request;
        ''' whitespace-only input is not restored.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LossReferenceID Is Nothing Then m_LossReferenceID = String.Empty
            If m_UniqueTransactionID Is Nothing Then m_UniqueTransactionID = String.Empty
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
        End Sub
        ''' <summary>
        ''' Runs after reading. Any of the four strings that were omitted are still Nothing here
        ''' because no initializer ran, and each is set to String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LossReferenceID Is Nothing Then m_LossReferenceID = String.Empty
            If m_UniqueTransactionID Is Nothing Then m_UniqueTransactionID = String.Empty
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' The data-specific class representing a response from the ProcessCCCEstimate message 
    ''' that is processed by the ThirdPartyService.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region " Class Members "
        ''' <summary>
        ''' May be Nothing after reading, since a null transmission is omitted and nothing here
        ''' creates one.
        ''' </summary>
        <DataMember(Name:="CCCTransmission", EmitDefaultValue:=False)> Private m_CCCTransmission As Objects.ThirdParty.CCCTransmission
        ''' <summary>
        ''' False is the Boolean default and is not written, so a missing element and an explicit
        ''' False read the same.
        ''' </summary>
        <DataMember(Name:="CCCTransmissionSavedSuccessfully", EmitDefaultValue:=False)> Private m_CCCTransmissionSavedSuccessfully As Boolean
#End Region

#Region " Public Interface "
        Public Property CCCTransmission As Objects.ThirdParty.CCCTransmission
            Get
                Return m_CCCTransmission
            End Get
            Set
                m_CCCTransmission = Value
            End Set
        End Property
        Public Property CCCTransmissionSavedSuccessfully As Boolean
            Get
                Return m_CCCTransmissionSavedSuccessfully
            End Get
            Set
                m_CCCTransmissionSavedSuccessfully = Value
            End Set
        End Property
#End Region

    End Class


    ''' <summary>
    ''' The service-specific class representing a request instance that should be processed by the ThirdPartyService.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessCCCEstimate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The service-specific class representing a response instance that is returned by the ThirdPartyService for the corresponding request.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessCCCEstimate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
