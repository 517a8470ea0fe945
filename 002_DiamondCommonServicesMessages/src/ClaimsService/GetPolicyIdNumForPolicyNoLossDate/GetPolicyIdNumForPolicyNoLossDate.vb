' Defines the message pair that resolves a policy number and loss date to a policy id and image
' number. The caller fills RequestData, which Request carries. The serialization hooks on
' RequestData keep a blank policy number out of the message and leave no Nothing behind on either
' side. ResponseData, carried by Response, returns the ids along with status, company and two
' flags.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums

Namespace ClaimsService.GetPolicyIdNumForPolicyNoLossDate
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> Private m_LossDate As DateTime
        ''' <summary>
        ''' False is the default for both flags, so a False value is not written and arrives as
        ''' False.
        ''' </summary>
        <DataMember(Name:="LossTimeGiven", EmitDefaultValue:=False)> Private m_LossTimeGiven As Boolean
        <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)> Private m_IsShellPolicy As Boolean

        Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get
			Set(Value As String)
				m_PolicyNumber = value
			End Set
		End Property

		Public Property LossDate() As DateTime
			Get
				Return m_LossDate
			End Get
			Set(Value As DateTime)
				m_LossDate = value
			End Set
        End Property

        Public Property LossTimeGiven() As Boolean
            Get
                Return m_LossTimeGiven
            End Get
            Set
                m_LossTimeGiven = Value
            End Set
        End Property

        Public Property IsShellPolicy() As Boolean
            Get
                Return m_IsShellPolicy
            End Get
            Set
                m_IsShellPolicy = Value
            End Set
        End Property

		''' <summary>
		''' Runs just before serialization. A policy number that is Nothing, empty or only
		''' whitespace is set to Nothing, so with EmitDefaultValue False it is left out of the
		''' message instead of being sent as blank text.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

		''' <summary>
		''' Runs after serialization and puts String.Empty back in place of Nothing, so the sender's
		''' object does not keep Nothing afterwards. A value of three spaces therefore comes back as
		''' an empty string, not as the original spaces.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

		''' <summary>
		''' On the receiving side an omitted policy number arrives as Nothing. This hook turns it
		''' into String.Empty, so callers can use it without a null check.
		''' </summary>
		<OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub
    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        <DataMember(Name:="RecentImageUsed", EmitDefaultValue:=False)> Private m_RecentImageUsed As Boolean
        <DataMember(Name:="SubmitOnCancelled", EmitDefaultValue:=False)> Private m_SubmitOnCancelled As Boolean
        ''' <summary>
        ''' An enum whose underlying value is zero is likewise omitted and reads back as zero.
        ''' </summary>
        <DataMember(Name:="PolicyStatusCode", EmitDefaultValue:=False)> Private m_PolicyStatusCode As PolicyStatusCode
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property

        Public Property RecentImageUsed() As Boolean
            Get
                Return m_RecentImageUsed
            End Get
            Set(Value As Boolean)
                m_RecentImageUsed = Value
            End Set
        End Property

        Public Property SubmitOnCancelled() As Boolean
            Get
                Return m_SubmitOnCancelled
            End Get
            Set(Value As Boolean)
                m_SubmitOnCancelled = Value
            End Set
        End Property

        Public Property PolicyStatusCode() As PolicyStatusCode
            Get
                Return m_PolicyStatusCode
            End Get
            Set(Value As PolicyStatusCode)
                m_PolicyStatusCode = value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(Value As Integer)
                m_CompanyId = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetPolicyIdNumForPolicyNoLossDate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="GetPolicyIdNumForPolicyNoLossDate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
