' Holds request and processing identifiers, two dates and nine integer counts for an
' acknowledgement message. It is a MustInherit data contract, so derived types inherit these
' members and the callbacks. Every property passes its value straight through to a private field.
' Three serialization callbacks share one rule. Before writing, Nothing, empty or whitespace
' strings are set to Nothing so that EmitDefaultValue:=False drops them. After writing and after
' reading, any Nothing string is set back to String.Empty.
Namespace Objects.ThirdParty.Metro
    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="MetroAcknowlegdementBase")>
    Public MustInherit Class MetroAcknowledgementBase

#Region "Properties"

        ''' <summary>
        ''' Each string field starts as String.Empty. With EmitDefaultValue:=False a string is left
        ''' out of the output only while it is Nothing, which is why OnSerializingMethod sets the
        ''' blank ones to Nothing first.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Account")>
        Private m_Account As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="BillingAccount")>
        Private m_BillingAccount As String = String.Empty

        ''' <summary>
        ''' The 1/1/1800 start value is not Date's default of 1/1/0001, so EmitDefaultValue:=False
        ''' never drops it and an unset date is still written. A date missing from incoming data
        ''' reads back as 1/1/0001 instead, because the data contract serializer builds the object
        ''' without running field initializers.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="RequestDate")>
        Private m_RequestDate As Date = #1/1/1800#

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="RequestID")>
        Private m_RequestID As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="ProcessDate")>
        Private m_ProcessDate As Date = #1/1/1800#

        ''' <summary>
        ''' ProcessTime is a String, unlike the two Date fields, so it takes part in the
        ''' blank-to-Nothing handling below.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="ProcessTime")>
        Private m_ProcessTime As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="ProcessID")>
        Private m_ProcessID As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="ConfirmID")>
        Private m_ConfirmID As String = String.Empty

        ''' <summary>
        ''' The count fields have no initializer and start at 0. EmitDefaultValue:=False omits any
        ''' count that is 0: RejectedCount = 0 is not written, while RejectedCount = 3 is. A count
        ''' missing from incoming data reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="OrderCount")>
        Private m_OrderCount As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="RequestedCount")>
        Private m_RequestedCount As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="RejectedCount")>
        Private m_RejectedCount As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="AcceptedCount")>
        Private m_AcceptedCount As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="DuplicateCount")>
        Private m_DuplicateCount As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="InquiryCount")>
        Private m_InquiryCount As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Inquiry_Pending_Count")>
        Private m_Inquiry_Pending_Count As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Inquiry_Complete_Count")>
        Private m_Inquiry_Complete_Count As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Inquiry_Status_Count")>
        Private m_Inquiry_Status_Count As Integer

        ''' <summary>
        ''' None of the properties check their values, so a setter given Nothing leaves that field
        ''' Nothing until one of the serialization callbacks replaces it with String.Empty.
        ''' </summary>
        Public Property Account() As String
            Get
                Return Me.m_Account
            End Get
            Set
                Me.m_Account = value
            End Set
        End Property

        Public Property BillingAccount() As String
            Get
                Return Me.m_BillingAccount
            End Get
            Set
                Me.m_BillingAccount = value
            End Set
        End Property

        Public Property RequestDate() As Date
            Get
                Return Me.m_RequestDate
            End Get
            Set
                Me.m_RequestDate = value
            End Set
        End Property

        Public Property RequestID() As String
            Get
                Return Me.m_RequestID
            End Get
            Set
                Me.m_RequestID = value
            End Set
        End Property

        Public Property ProcessDate() As Date
            Get
                Return Me.m_ProcessDate
            End Get
            Set
                Me.m_ProcessDate = value
            End Set
        End Property

        Public Property ProcessTime() As String
            Get
                Return Me.m_ProcessTime
            End Get
            Set
                Me.m_ProcessTime = value
            End Set
        End Property

        Public Property ProcessID() As String
            Get
                Return Me.m_ProcessID
            End Get
            Set
                Me.m_ProcessID = value
            End Set
        End Property

        Public Property ConfirmID() As String
            Get
                Return Me.m_ConfirmID
            End Get
            Set
                Me.m_ConfirmID = value
            End Set
        End Property

        Public Property OrderCount() As Integer
            Get
                Return Me.m_OrderCount
            End Get
            Set
                Me.m_OrderCount = value
            End Set
        End Property

        Public Property RequestedCount() As Integer
            Get
                Return Me.m_RequestedCount
            End Get
            Set
                Me.m_RequestedCount = value
            End Set
        End Property

        Public Property RejectedCount() As Integer
            Get
                Return Me.m_RejectedCount
            End Get
            Set
                Me.m_RejectedCount = value
            End Set
        End Property

        Public Property AcceptedCount() As Integer
            Get
                Return Me.m_AcceptedCount
            End Get
            Set
                Me.m_AcceptedCount = value
            End Set
        End Property

        Public Property DuplicateCount() As Integer
            Get
                Return Me.m_DuplicateCount
            End Get
            Set
                Me.m_DuplicateCount = value
            End Set
        End Property

        Public Property InquiryCount() As Integer
            Get
                Return Me.m_InquiryCount
            End Get
            Set
                Me.m_InquiryCount = value
            End Set
        End Property

        Public Property Inquiry_Pending_Count() As Integer
            Get
                Return Me.m_Inquiry_Pending_Count
            End Get
            Set
                Me.m_Inquiry_Pending_Count = value
            End Set
        End Property

        Public Property Inquiry_Complete_Count() As Integer
            Get
                Return Me.m_Inquiry_Complete_Count
            End Get
            Set
                Me.m_Inquiry_Complete_Count = value
            End Set
        End Property

        Public Property Inquiry_Status_Count() As Integer
            Get
                Return Me.m_Inquiry_Status_Count
            End Get
            Set
                Me.m_Inquiry_Status_Count = value
            End Set
        End Property

#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' Runs just before the object is written. String.IsNullOrWhiteSpace catches Nothing, empty
        ''' and whitespace-only text alike, so a value such as "  " is also dropped from the output.
        ''' Dates and counts are not touched here, because EmitDefaultValue already decides those by
        ''' their defaults.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Account) Then Me.m_Account = Nothing
            If String.IsNullOrWhiteSpace(Me.m_BillingAccount) Then Me.m_BillingAccount = Nothing
            If String.IsNullOrWhiteSpace(Me.m_RequestID) Then Me.m_RequestID = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ProcessTime) Then Me.m_ProcessTime = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ProcessID) Then Me.m_ProcessID = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ConfirmID) Then Me.m_ConfirmID = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and sets the Nothing values back to String.Empty, so the live object
        ''' is usable again. It does not restore the original text. A field that held "  " before
        ''' serializing holds String.Empty afterwards, so serializing changes the object.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Account Is Nothing Then Me.m_Account = String.Empty
            If Me.m_BillingAccount Is Nothing Then Me.m_BillingAccount = String.Empty
            If Me.m_RequestID Is Nothing Then Me.m_RequestID = String.Empty
            If Me.m_ProcessTime Is Nothing Then Me.m_ProcessTime = String.Empty
            If Me.m_ProcessID Is Nothing Then Me.m_ProcessID = String.Empty
            If Me.m_ConfirmID Is Nothing Then Me.m_ConfirmID = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading. String members absent from the input are still Nothing because
        ''' initializers did not run, and this gives them the same String.Empty a newly built object
        ''' has. Dates and integers cannot be Nothing and need no step here.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Account Is Nothing Then Me.m_Account = String.Empty
            If Me.m_BillingAccount Is Nothing Then Me.m_BillingAccount = String.Empty
            If Me.m_RequestID Is Nothing Then Me.m_RequestID = String.Empty
            If Me.m_ProcessTime Is Nothing Then Me.m_ProcessTime = String.Empty
            If Me.m_ProcessID Is Nothing Then Me.m_ProcessID = String.Empty
            If Me.m_ConfirmID Is Nothing Then Me.m_ConfirmID = String.Empty
        End Sub

#End Region

    End Class
End Namespace
