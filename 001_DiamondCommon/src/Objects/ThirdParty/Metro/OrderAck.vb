' Records the outcome for one order: seven result strings, an LOICount and an optional MatchOrder,
' and it is the element type of MetroRequestAcknowledgement.Ord_Ack. The three callbacks blank
' whitespace-only strings to Nothing before writing so they are left out, restore String.Empty
' afterward, and turn strings missing from the input into String.Empty. Unlike the nested parts of
' Order, MatchOrder is not created on demand, so it stays Nothing unless it is assigned or read
' from the input.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="OrderAck")>
    Public Class OrderAck
        ''' <summary>
        ''' Not called when reading; deserialized instances get their String.Empty defaults from
        ''' OnDeserializedMethod instead of from the initializers.
        ''' </summary>
        Public Sub New()
        End Sub

        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String = String.Empty
        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                m_ClaimNumber = value
            End Set
        End Property

        <DataMember(Name:="TransID", EmitDefaultValue:=False)>
        Private m_TransID As String = String.Empty
        Public Property TransID As String
            Get
                Return m_TransID
            End Get
            Set(value As String)
                m_TransID = value
            End Set
        End Property

        <DataMember(Name:="RequestType", EmitDefaultValue:=False)>
        Private m_RequestType As String = String.Empty
        Public Property RequestType As String
            Get
                Return m_RequestType
            End Get
            Set(value As String)
                m_RequestType = value
            End Set
        End Property

        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Private m_Status As String = String.Empty
        Public Property Status As String
            Get
                Return m_Status
            End Get
            Set(value As String)
                m_Status = value
            End Set
        End Property

        <DataMember(Name:="OrderStatus", EmitDefaultValue:=False)>
        Private m_OrderStatus As String = String.Empty
        Public Property OrderStatus As String
            Get
                Return m_OrderStatus
            End Get
            Set(value As String)
                m_OrderStatus = value
            End Set
        End Property

        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As String = String.Empty
        Public Property Result As String
            Get
                Return m_Result
            End Get
            Set(value As String)
                m_Result = value
            End Set
        End Property

        <DataMember(Name:="LOICount", EmitDefaultValue:=False)>
        Private m_LOICount As Integer
        Public Property LOICount As Integer
            Get
                Return m_LOICount
            End Get
            Set(value As Integer)
                m_LOICount = value
            End Set
        End Property

        <DataMember(Name:="ResultReason", EmitDefaultValue:=False)>
        Private m_ResultReason As String = String.Empty
        Public Property ResultReason As String
            Get
                Return m_ResultReason
            End Get
            Set(value As String)
                m_ResultReason = value
            End Set
        End Property

        <DataMember(Name:="MatchOrder", EmitDefaultValue:=False)>
        Private m_MatchOrder As MatchOrder
        Public Property MatchOrder As MatchOrder
            Get
                Return m_MatchOrder
            End Get
            Set(value As MatchOrder)
                m_MatchOrder = value
            End Set
        End Property

#Region " OnSerializing - OnSerialized - OnDeserialized "

#Region " OnSerializing "
        ''' <summary>
        ''' Example: TransID = "  " and Result = "" become Nothing and are skipped, while Status =
        ''' "X" is written. LOICount and MatchOrder are not touched; MatchOrder, when present, runs
        ''' its own callbacks as the serializer reaches it.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Set Strings properties to Nothing so they won't be emitted
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_TransID) Then m_TransID = Nothing
            If String.IsNullOrWhiteSpace(m_RequestType) Then m_RequestType = Nothing
            If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing
            If String.IsNullOrWhiteSpace(m_OrderStatus) Then m_OrderStatus = Nothing
            If String.IsNullOrWhiteSpace(m_Result) Then m_Result = Nothing
            If String.IsNullOrWhiteSpace(m_ResultReason) Then m_ResultReason = Nothing
        End Sub
#End Region

#Region " OnSerialized "
        ''' <summary>
        ''' Restores String.Empty for every field blanked above, so the live object reads as it did
        ''' before serializing, except that whitespace-only values come back empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after serialization)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_TransID Is Nothing Then m_TransID = String.Empty
            If m_RequestType Is Nothing Then m_RequestType = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_OrderStatus Is Nothing Then m_OrderStatus = String.Empty
            If m_Result Is Nothing Then m_Result = String.Empty
            If m_ResultReason Is Nothing Then m_ResultReason = String.Empty
        End Sub
#End Region

#Region " OnDeserialized "
        ''' <summary>
        ''' Constructors and initializers are skipped on read, so strings missing from the input are
        ''' Nothing until this runs; afterwards all seven string properties return non-Nothing
        ''' values.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after DEserialization)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_TransID Is Nothing Then m_TransID = String.Empty
            If m_RequestType Is Nothing Then m_RequestType = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_OrderStatus Is Nothing Then m_OrderStatus = String.Empty
            If m_Result Is Nothing Then m_Result = String.Empty
            If m_ResultReason Is Nothing Then m_ResultReason = String.Empty
        End Sub
#End Region

#End Region

    End Class
End Namespace
