' Message contracts for loading the data shown for a claim transaction in a workflow. The request
' carries only WorkflowId. The response returns a Success flag plus payment details: amount,
' effective date, payee, remark, memo, transaction type, claim number and coverage description.
' Apart from Success, each response property reads its protected field directly but writes through
' the inherited SetFieldValue, while the serializer fills those fields without calling the
' setters.
Imports Diamond.Common.Objects

Namespace WorkflowService.LoadTransactionWorkflowData

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A WorkflowId of 0 is not written, so the service receives 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowId", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_WorkflowId As Integer = Nothing
        Public Property WorkflowId() As Integer
            Get
                Return m_WorkflowId
            End Get
            Set(value As Integer)
                m_WorkflowId = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' m_Success has no initializer but still starts as False. A False value is not written, so
        ''' a failed load and an unset flag look the same to the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' The field is Protected, so subclasses can reach it without going through SetFieldValue.
        ''' An Amount of 0 is not written and reads back as 0, so a zero amount and an absent amount
        ''' cannot be told apart.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Amount", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_Amount As Decimal = Nothing

        Public Overloads Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                ' Instead of assigning the value, the setter passes the field, the new value, the
                ' property name and False to the base class's SetFieldValue. Changing it to a
                ' plain assignment would skip whatever that method does. SaveWorkflowTeam passes
                ' True in the same position for its collections.
                SetFieldValue(m_Amount, value, "Amount", False)
            End Set
        End Property

        ''' <summary>
        ''' An EffectiveDate left as Nothing is not written, so the receiver gets the InsDateTime
        ''' default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="EffectiveDate", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime = Nothing

        Public Overloads Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", False)
            End Set
        End Property

        ''' <summary>
        ''' PayToTheOrderOf and the other string members below are not written while they hold
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PayToTheOrderOf", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_PayToTheOrderOf As String = Nothing

        Public Overloads Property PayToTheOrderOf() As String
            Get
                Return m_PayToTheOrderOf
            End Get
            Set(value As String)
                SetFieldValue(m_PayToTheOrderOf, value, "PayToTheOrderOf", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="Remark", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_Remark As String = Nothing

        Public Overloads Property Remark() As String
            Get
                Return m_Remark
            End Get
            Set(value As String)
                SetFieldValue(m_Remark, value, "Remark", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Memo", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_Memo As String = Nothing

        Public Overloads Property Memo() As String
            Get
                Return m_Memo
            End Get
            Set(value As String)
                SetFieldValue(m_Memo, value, "Memo", False)
            End Set
        End Property
        ''' <summary>
        ''' m_ClaimTransactionType has no "= Nothing" initializer, but a String field starts as
        ''' Nothing anyway, so it behaves like the other string members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimTransactionType", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_ClaimTransactionType As String

        Public Overloads Property ClaimTransactionType() As String
            Get
                Return m_ClaimTransactionType
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimTransactionType, value, "ClaimTransactionType", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNumber", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String = Nothing

        Public Overloads Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageDescription", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_CoverageDescription As String = Nothing

        Public Overloads Property CoverageDescription() As String
            Get
                Return m_CoverageDescription
            End Get
            Set(value As String)
                SetFieldValue(m_CoverageDescription, value, "CoverageDescription", False)
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadTransactionWorkflowData.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadTransactionWorkflowData.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
