' Request and response data for approving or rejecting one claim transaction, identified by claim
' control id, claimant number, feature number and transaction number. The request also carries the
' requested transaction status, an Approve flag, a save attempt kind and a note. The response
' reports whether approval happened, the resulting feature status and a note. Request and Response
' bind these data classes to the ApproveTransaction.Request and ApproveTransaction.Response
' message wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.ApproveTransaction
    <DataContract(Name:="RequestData")>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' The four numbers together select the transaction; any of them left at 0 is omitted from
        ''' the message and read back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Private m_ClaimFeatureNum As Integer
        <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)> Private m_TransactionNum As Integer
        ''' <summary>
        ''' The initializer sets Approved for objects built in code, but the data contract
        ''' serializer does not run field initializers when reading. With EmitDefaultValue False, a
        ''' status equal to the enum's zero value is not sent, so a receiver sees the zero value
        ''' whenever the member is absent.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionStatus", EmitDefaultValue:=False)> Private m_ClaimTransactionStatus As ClaimTransactionStatus = ClaimTransactionStatus.Approved
        <DataMember(Name:="Approve", EmitDefaultValue:=False)> Private m_Approve As Boolean
        ''' <summary>
        ''' EmitDefaultValue True means this member is always written, even when it holds the enum's
        ''' zero value, so the sender's choice (Final unless changed) reaches the receiver. The
        ''' initializer names the enum with its namespace so it is not read as the property of the
        ''' same name.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=True)> Private m_SaveAttempt As SaveAttempt = Enums.Claims.SaveAttempt.Final
        <DataMember(Name:="Note", EmitDefaultValue:=False)> Private m_Note As String
#End Region

#Region "Public Properties"

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property
        Public Property TransactionNum() As Integer
            Get
                Return m_TransactionNum
            End Get
            Set(ByVal value As Integer)
                m_TransactionNum = value
            End Set
        End Property
        Public Property ClaimTransactionStatus() As ClaimTransactionStatus
            Get
                Return m_ClaimTransactionStatus
            End Get
            Set(ByVal value As ClaimTransactionStatus)
                m_ClaimTransactionStatus = value
            End Set
        End Property
        Public Property Approve() As Boolean
            Get
                Return m_Approve
            End Get
            Set(ByVal value As Boolean)
                m_Approve = value
            End Set
        End Property
        Public Property SaveAttempt() As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(value As SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property
        Public Property Note() As String
            Get
                Return m_Note
            End Get
            Set(ByVal value As String)
                m_Note = value
            End Set
        End Property
#End Region

    End Class

    <DataContract(Name:="ResponseData")>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"

        ''' <summary>
        ''' Approved False and a zero FeatureStatus are left out of the reply, so a missing member
        ''' reads as not approved and as the enum's zero value.
        ''' </summary>
        <DataMember(Name:="Approved", EmitDefaultValue:=False)> Private m_Approved As Boolean
        <DataMember(Name:="FeatureStatus", EmitDefaultValue:=False)> Private m_FeatureStatus As ClaimFeatureStatus
        <DataMember(Name:="Note", EmitDefaultValue:=False)> Private m_Note As String

#End Region

#Region "Public Properties"

        Public Property Approved() As Boolean
            Get
                Return m_Approved
            End Get
            Set(ByVal value As Boolean)
                m_Approved = value
            End Set
        End Property
        Public Property FeatureStatus() As ClaimFeatureStatus
            Get
                Return m_FeatureStatus
            End Get
            Set(value As ClaimFeatureStatus)
                m_FeatureStatus = value
            End Set
        End Property
        Public Property Note() As String
            Get
                Return m_Note
            End Get
            Set(ByVal value As String)
                m_Note = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="ApproveTransaction.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ApproveTransaction.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
