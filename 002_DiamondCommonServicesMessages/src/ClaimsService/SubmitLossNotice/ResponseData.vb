' Returns the result of a loss notice submission: the claim number and claim control id, the
' ClaimLnMasterId and ClaimLnImageNum, and the loss notice data. Serialization callbacks keep
' ClaimNumber from being Nothing outside of serialization. A blank number is dropped from the
' message and is seen as an empty string on both ends.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.SubmitLossNotice
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Private m_ClaimNumber As String
        ''' <summary>
        ''' Claim number
        ''' </summary>
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                m_ClaimNumber = value
            End Set
        End Property

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer
        ''' <summary>
        ''' Claim Control Id
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As Integer
        ''' <summary>
        ''' Claim Ln Master Id
        ''' </summary>
        Public Property ClaimLnMasterId() As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimLnMasterId = Value
            End Set
        End Property

        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer
        ''' <summary>
        ''' Claim Ln Image Num
        ''' </summary>
        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimLnImageNum = Value
            End Set
        End Property

        <DataMember(Name:="LossNoticeData", EmitDefaultValue:=False)> _
        Private m_LossNoticeData As LossNoticeData
        ''' <summary>
        ''' Loss Notice Data
        ''' </summary>
        Public Property LossNoticeData() As LossNoticeData
            Get
                Return m_LossNoticeData
            End Get
            Set(ByVal Value As LossNoticeData)
                m_LossNoticeData = Value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before writing. A Nothing, empty or whitespace-only ClaimNumber is set to
        ''' Nothing so that EmitDefaultValue off leaves it out of the message; for example "  " is
        ''' omitted rather than sent.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes the Nothing set above, so the sender's object holds
        ''' String.Empty. A whitespace-only value such as "  " comes back as "", not as its old
        ''' text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading. An omitted ClaimNumber arrives as Nothing and is turned into
        ''' String.Empty, so readers of the response get "" instead of Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
        End Sub

#End Region
    End Class
End Namespace
