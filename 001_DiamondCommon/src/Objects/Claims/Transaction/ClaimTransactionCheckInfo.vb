Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Transaction
    ''' <summary>
    ''' Check number and date of a claim payment transaction.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimTransactionCheckInfo", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimTransactionCheckInfo
        Inherits InsObject

        ''' <summary>
        ''' Each of these four Integer ids uses EmitDefaultValue False. An id of 0 is therefore left
        ''' out of the serialized message and reads back as 0 on the other side, so a receiver
        ''' cannot tell a zero id from one that was never sent.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer
        <DataField("claimtransaction_num")>
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer
        ''' <summary>
        ''' The column is check_num but the contract member is CheckNumber. The two names are
        ''' independent, so renaming one does not rename the other. A Nothing check number is left
        ''' out of the serialized output.
        ''' </summary>
        <DataField("check_num")>
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
        Protected m_CheckNumber As String
        <DataField("check_date")>
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
        Protected m_CheckDate As InsDateTime

        ''' <summary>
        ''' Each getter returns its field directly. Each setter hands SetFieldValue the field, the
        ''' new value, the property name as a string literal and True. That literal must be kept
        ''' equal to the property name whenever a property is renamed.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(value As String)
                ' The string goes to SetFieldValue exactly as given. Nothing here trims it, checks
                ' it for Nothing or limits its length.
                SetFieldValue(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property

        Public Property CheckDate As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(value As InsDateTime)
                ' The date is passed on as given. No check relates it to the check number or to
                ' any other field.
                SetFieldValue(m_CheckDate, value, "CheckDate", True)
            End Set
        End Property

    End Class
End Namespace
