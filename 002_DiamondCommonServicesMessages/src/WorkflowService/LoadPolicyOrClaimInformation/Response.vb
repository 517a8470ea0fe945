' Defines the response for loading policy or claim information. ResponseData carries a success
' flag, policy and claim numbers, effective, expiration and loss dates, an agency id, the insured
' name and policy ids. Response wraps it in the LoadPolicyOrClaimInformation.Response message. The
' three string fields pass through serialization hooks: blank values become Nothing just before
' writing, so they are omitted, and they are set back to String.Empty after writing and after
' reading. Code on either side therefore finds an empty string rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadPolicyOrClaimInformation
	<DataContract()> _
	Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default, so a failed result is not written and the receiver reads False
        ''' from the absent member.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Private m_PolicyNumber As String
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Date members with EmitDefaultValue False are omitted when they hold DateTime.MinValue,
        ''' the value of an unset date, and are read back as that same value.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Private m_EffectiveDate As DateTime
        Public Property EffectiveDate() As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As DateTime)
                m_EffectiveDate = value
            End Set
        End Property

        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Private m_ExpirationDate As DateTime
        Public Property ExpirationDate() As DateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As DateTime)
                m_ExpirationDate = value
            End Set
        End Property

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Int32
        Public Property AgencyId() As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                m_AgencyId = value
            End Set
        End Property

        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
        Private m_LossDate As DateTime
        Public Property LossDate() As DateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As DateTime)
                m_LossDate = value
            End Set
        End Property

        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Private m_ClaimNumber As String
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                m_ClaimNumber = value
            End Set
        End Property

        <DataMember(Name:="InsuredName", EmitDefaultValue:=False)> _
        Private m_InsuredName As String
        Public Property InsuredName() As String
            Get
                Return m_InsuredName
            End Get
            Set(ByVal value As String)
                m_InsuredName = value
            End Set
        End Property

        ''' <summary>
        ''' As with the other Int32 members, a PolicyId or PolicyImageNum of zero is not written.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Int32
        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Int32
        Public Property PolicyImageNum() As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Int32)
                m_PolicyImageNum = value
            End Set
        End Property

#Region "I/O"

	    ''' <summary>
	    ''' Runs just before the serializer writes this object. Turning blank strings into Nothing
	    ''' lets EmitDefaultValue False skip them; for example, an InsuredName of three spaces is
	    ''' not sent at all.
	    ''' </summary>
	    <OnSerializing> _
	    Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredName) Then m_InsuredName = Nothing

	    End Sub

	    ''' <summary>
	    ''' Runs after writing and turns Nothing back into String.Empty, so the sender's object
	    ''' holds no null strings. A whitespace-only value such as three spaces ends up as an empty
	    ''' string, not its original text.
	    ''' </summary>
	    <OnSerialized> _
	    Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty

	    End Sub

	    ''' <summary>
	    ''' A string member missing from the message is Nothing after reading; this sets
	    ''' PolicyNumber, ClaimNumber and InsuredName to String.Empty so readers can use them
	    ''' without a null check.
	    ''' </summary>
	    <OnDeserialized> _
	    Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty

	    End Sub

#End Region

    End Class


	''' <summary>
	''' The wrapper name sets the element that encloses the message body, and ResponseBase(Of
	''' ResponseData) supplies the rest of the message.
	''' </summary>
	<MessageContract(WrapperName:="LoadPolicyOrClaimInformation.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
