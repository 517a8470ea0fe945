' Defines a row type for reinsurance policy listings and the messages that load such rows for a
' treaty. ReinsurancePolicyListData holds an ID, an active flag, a policy holder and a policy
' number, each tagged with both a DataField name and a DataMember wire name. Its serialization
' callbacks leave blank strings out of the message while keeping the two string fields as empty
' strings in memory on both sides. The request carries a treaty ID and the response returns a
' collection of these rows with a success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService
    <DataContract()>
    Public Class ReinsurancePolicyListData
        Inherits Diamond.Common.Objects.InsObject

        ''' <summary>
        ''' Each field carries two names that differ, the DataField argument such as display_name
        ''' and the DataMember wire name such as PolicyHolder, so changing one does not change the
        ''' other.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("reinsurancepolicy_id")> <DataMember(Name:="ReinsurancePolicyId", EmitDefaultValue:=False)> Private m_ReinsurancePolicyId As Integer
        ''' <summary>
        ''' False is the Boolean default, so an inactive row sends no Active element and reads back
        ''' as False.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("active")> <DataMember(Name:="Active", EmitDefaultValue:=False)> Private m_Active As Boolean
        ''' <summary>
        ''' Wire name PolicyHolder, DataField name display_name.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("display_name")> <DataMember(Name:="PolicyHolder", EmitDefaultValue:=False)> Private m_PolicyHolder As String
        ''' <summary>
        ''' Wire name PolicyNumber, DataField name policy.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("policy")> <System.Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String

        Public Property ReinsurancePolicyId() As Integer
            Get
                Return Me.m_ReinsurancePolicyId
            End Get
            Set(value As Integer)
                Me.m_ReinsurancePolicyId = value
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(value As Boolean)
                Me.m_Active = value
            End Set
        End Property

        Public Property PolicyHolder() As String
            Get
                Return Me.m_PolicyHolder
            End Get
            Set(ByVal Value As String)
                Me.m_PolicyHolder = Value
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                Me.m_PolicyNumber = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written. Empty or whitespace-only strings become Nothing
        ''' so that, with EmitDefaultValue off, those elements are left out of the message entirely;
        ''' for example, a PolicyNumber of three spaces produces no PolicyNumber element.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyHolder) Then
                m_PolicyHolder = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back in any field left Nothing, so the sender's
        ''' object holds no Nothing strings. Whitespace-only text is not restored, so a value of
        ''' three spaces becomes an empty string after the object has been sent.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyHolder Is Nothing Then
                m_PolicyHolder = String.Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The serializer does not run constructors or initializers on read, so an element missing
        ''' from the message leaves its field Nothing; this turns it into String.Empty. A blank
        ''' value therefore ends up as an empty string on both the sending and the receiving side.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyHolder Is Nothing Then
                m_PolicyHolder = String.Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
        End Sub
    End Class
End Namespace

Namespace AdministrationService.LoadReinsurancePolicyList
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A treaty ID of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)> Private m_ReinsuranceTreatyId As Integer

        Public Property ReinsuranceTreatyId() As Integer
            Get
                Return Me.m_ReinsuranceTreatyId
            End Get
            Set(value As Integer)
                Me.m_ReinsuranceTreatyId = value
            End Set
        End Property
    End Class

    <DataContract(), KnownType(GetType(ReinsurerCompanyBrokerListData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Each row in this collection passes through the callbacks of ReinsurancePolicyListData
        ''' when the response is written or read, so its blank string fields arrive as empty
        ''' strings. A Nothing collection is omitted and reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="ReinsurancePolicies", EmitDefaultValue:=False)> Private m_ReinsurancePolicies As Diamond.Common.Objects.InsCollection(Of ReinsurancePolicyListData)
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property ReinsurancePolicies() As Diamond.Common.Objects.InsCollection(Of ReinsurancePolicyListData)
            Get
                Return Me.m_ReinsurancePolicies
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of ReinsurancePolicyListData))
                Me.m_ReinsurancePolicies = value
            End Set
        End Property

        ''' <summary>
        ''' False is omitted from the message and reads back as False.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    'Declares the message body for the request message
    <MessageContract(WrapperName:="LoadReinsurancePolicyList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="LoadReinsurancePolicyList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
