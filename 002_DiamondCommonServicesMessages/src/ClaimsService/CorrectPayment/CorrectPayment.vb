' Defines the CorrectPayment message pair: the request identifies a transaction by claim control
' id, claimant, feature and transaction numbers, and adds a reason id, remarks and an effective
' date, while the response adds nothing to ResponseDataBase. Every setter assigns its field
' directly except ReasonId, which goes through the base class's SetFieldValue. Three serialization
' hooks keep a blank Remarks out of the message and make it read back as String.Empty rather than
' Nothing on both sides.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports System.ServiceModel.Web
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.CorrectPayment

#Region "Request Data"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Integer members such as this one are dropped from the message when 0, so a receiver
        ''' cannot tell 0 from absent; both read as 0.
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
        ''' Protected, unlike its sibling fields, which lets derived classes reach it without going
        ''' through the property setter.
        ''' </summary>
        <DataMember(Name:="ReasonId", EmitDefaultValue:=False)>
        Protected m_ReasonId As Integer

        <DataMember(Name:="Remarks", EmitDefaultValue:=False)>
        Private m_Remarks As String

        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As InsDateTime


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

        Public Property ReasonId As Integer
            Get
                Return Me.m_ReasonId
            End Get
            Set(value As Integer)
                ' Passes the field by reference, with the name "ReasonId" and True, to the base
                ' SetFieldValue instead of assigning it; what that call adds is decided by the
                ' base class.
                Me.SetFieldValue(Me.m_ReasonId, value, "ReasonId", True)
            End Set
        End Property

        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                m_Remarks = value
            End Set
        End Property

        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                m_EffectiveDate = value
            End Set
        End Property


        ''' <summary>
        ''' Example: Remarks = "   " becomes Nothing here, so EmitDefaultValue:=False leaves the
        ''' member out of the message entirely.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Convert empty string to null during serialization
            If String.IsNullOrWhiteSpace(Me.m_Remarks) Then Me.m_Remarks = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing finishes and puts String.Empty back, so the caller's object ends with
        ''' "" rather than Nothing; a blank original such as "   " is not restored and stays "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Convert null to empty string after serialization completes
            If (Me.m_Remarks Is Nothing) Then Me.m_Remarks = String.Empty
        End Sub

        ''' <summary>
        ''' A Remarks member absent from an incoming message leaves the field Nothing after reading,
        ''' so this turns it into String.Empty to match the sender-side state.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Convert null to empty string after deserialization
            If (Me.m_Remarks Is Nothing) Then Me.m_Remarks = String.Empty
        End Sub

    End Class

#End Region

#Region "Response Data"

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

#End Region

#Region "Request And Response"

    <MessageContract(WrapperName:="CorrectPayment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CorrectPayment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
