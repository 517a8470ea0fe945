' Defines the wire messages for adding one claim form activity. The caller fills a RequestData
' with the claim control id, claimant, feature and transaction numbers, an activity code and a
' description, then wraps it in Request; the reply is a Response whose ResponseData carries a
' Success flag. Every data member uses EmitDefaultValue:=False, so zeros, False and Nothing are
' left out of the message and the receiver sees the type default instead. The serialization hooks
' on RequestData let blank descriptions travel as absent while the object in memory holds
' String.Empty.
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.AddClaimFormActivity

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Sent only when nonzero; a 0 never reaches the message and reads back as 0 anyway, so 0
        ''' and never set look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)>
        Private m_TransactionNum As Integer

        ''' <summary>
        ''' An enum value is left out when it holds its zero-valued member, in the same way as the
        ''' integer fields.
        ''' </summary>
        <DataMember(Name:="ActivityCode", EmitDefaultValue:=False)>
        Private m_ActivityCode As ClaimFormsActivityCode

        <DataMember(Name:="ActivityDscr", EmitDefaultValue:=False)>
        Private m_ActivityDscr As String

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        Public Property TransactionNum As Integer
            Get
                Return m_TransactionNum
            End Get
            Set(ByVal value As Integer)
                m_TransactionNum = value
            End Set
        End Property

        Public Property ActivityCode As ClaimFormsActivityCode
            Get
                Return m_ActivityCode
            End Get
            Set(ByVal value As ClaimFormsActivityCode)
                m_ActivityCode = value
            End Set
        End Property

        Public Property ActivityDscr As String
            Get
                Return m_ActivityDscr
            End Get
            Set(ByVal value As String)
                m_ActivityDscr = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before serialization: a description that is Nothing, empty or whitespace, such
        ''' as "   ", becomes Nothing, so EmitDefaultValue:=False drops the ActivityDscr element.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_ActivityDscr) Then m_ActivityDscr = Nothing
        End Sub

        ''' <summary>
        ''' Runs after serialization and puts back String.Empty, so callers never read Nothing; a
        ''' description of "   " therefore reads "" on the sender afterwards.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ActivityDscr Is Nothing Then m_ActivityDscr = String.Empty
        End Sub

        ''' <summary>
        ''' An absent ActivityDscr element leaves the field Nothing after deserialization; this
        ''' turns it into String.Empty, matching what the sender holds after serializing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ActivityDscr Is Nothing Then m_ActivityDscr = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Carries only a claim control id; it has both Serializable and DataContract, and
    ''' DataContractSerializer serializes only the DataMember fields.
    ''' </summary>
    <Serializable()>
    <DataContract>
    Public Class DataItem
        Inherits InsObject

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="AddClaimFormActivity.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddClaimFormActivity.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
