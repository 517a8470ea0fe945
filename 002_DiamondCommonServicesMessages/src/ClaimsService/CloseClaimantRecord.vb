Namespace ClaimsService

Namespace CloseClaimantRecord
    ''' <summary>
    ''' The Close Claimant record command class.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        ''' <summary>
        ''' CloseParent, Force and ValidateOnly are each left out when False, so a sender writes
        ''' only the flags it turns on.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CloseParent", EmitDefaultValue:=False)>
        Private m_CloseParent As Boolean

        Public Property CloseParent() As Boolean
            Get
                Return m_CloseParent
            End Get
            Set(ByVal value As Boolean)
                m_CloseParent = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Force", EmitDefaultValue:=False)>
        Private m_Force As Boolean

        Public Property Force() As Boolean
            Get
                Return m_Force
            End Get
            Set(ByVal value As Boolean)
                m_Force = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ValidateOnly", EmitDefaultValue:=False)>
        Private m_ValidateOnly As Boolean

        Public Property ValidateOnly() As Boolean
            Get
                Return m_ValidateOnly
            End Get
            Set(ByVal value As Boolean)
                m_ValidateOnly = value
            End Set
        End Property

        ''' <summary>
        ''' A ClaimCloseReasonId of 0 is left out and arrives as 0. The free-form text travels
        ''' separately in CloseReasonDscr.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)>
        Private m_ClaimCloseReasonId As Integer

        Public Property ClaimCloseReasonId() As Integer
            Get
                Return m_ClaimCloseReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimCloseReasonId = value
            End Set
        End Property

        ''' <summary>
        ''' Close reason description for free form lookup
        ''' </summary>
        ''' <remarks>It'd probably be wise to have a Nullable(Of ClaimCloseReasonId As Integer) indicating whether or not the close reason was selected from the 
        ''' lookup field or entered manually.</remarks>
        <System.Runtime.Serialization.DataMember(Name:="CloseReasonDscr", EmitDefaultValue:=False)>
        Private m_CloseReasonDscr As String

        Public Property CloseReasonDscr() As String
            Get
                Return m_CloseReasonDscr
            End Get
            Set(ByVal value As String)
                m_CloseReasonDscr = value
            End Set
        End Property

#Region "Fix backward compatibility on null string parsing of JSON serialized data."
        ''' <summary>
        ''' Called during serialization process, prior to property being serialized.
        ''' This really should assign a string.Empty value rather than nullify it.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Blank or whitespace-only text becomes Nothing, so EmitDefaultValue False drops the
            ' member from the JSON instead of sending an empty or blank string.
            If String.IsNullOrWhiteSpace(m_CloseReasonDscr) Then
                m_CloseReasonDscr = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Called during serialization process after property is serialized...and
        ''' removed from JSON message string by MS.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Puts back a non-null value once writing is done. The original text is not restored:
            ' a whitespace-only description such as " " is String.Empty from here on.
            If m_CloseReasonDscr Is Nothing Then
                m_CloseReasonDscr = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Called during deserialization process after property is deserialized and 
        ''' reinserted into the object instance by MS.
        ''' </summary>
        ''' <remarks>
        ''' This acts as a safety net.  If OnDeserializedmethod is not called MS should throw a MissingFieldException,
        ''' but it doesn't when the property value is null in the json message...hence the "backwards compatibility" fix.
        ''' </remarks>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A missing or null description arrives as Nothing, because deserialization runs no
            ' constructor or field initializer. After this step, readers never see Nothing from a
            ' received message.
            If m_CloseReasonDscr Is Nothing Then
                m_CloseReasonDscr = String.Empty
            End If
        End Sub
#End Region


    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' A Success of False is not written and is read back as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer reads this field directly, not the property. A response whose getter was
        ''' never called sends no ReserveAnticipation.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ReserveAnticipation", EmitDefaultValue:=False)>
        Private m_reserveAnticipation As Diamond.Common.Objects.Claims.ReserveAnticipation

        Public Property ReserveAnticipation() As Diamond.Common.Objects.Claims.ReserveAnticipation
            Get
                ' The getter never returns Nothing. Reading it creates an empty
                ' ReserveAnticipation, which is then non-null and gets serialized with the
                ' response.
                If m_reserveAnticipation Is Nothing Then m_reserveAnticipation = New Diamond.Common.Objects.Claims.ReserveAnticipation
                Return m_reserveAnticipation
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.ReserveAnticipation)
                m_reserveAnticipation = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="CloseClaimantRecord.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="CloseClaimantRecord.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
