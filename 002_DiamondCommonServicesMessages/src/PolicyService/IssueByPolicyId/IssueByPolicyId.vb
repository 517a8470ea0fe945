' Sends a policy id and image number, with rate, automatic-transaction and cash-transfer switches
' and optional ApplyCash payment details, and returns a success flag with an array of print GUID
' strings. Request and Response carry the DataContract bodies through RequestBase and
' ResponseBase. The response's serialization hooks send an empty printGUIDs array as no element at
' all. After serialization or deserialization, that field holds at least an empty array rather
' than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.IssueByPolicyId

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
      Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue is True here, so -1 is written explicitly and a caller that never sets
        ''' ImageNumber still sends -1. The initializer does not run during deserialization, so a
        ''' request lacking the element reads 0, not -1.
        ''' </summary>
        <DataMember(Name:="ImageNumber", EmitDefaultValue:=True)> _
         Private m_ImageNumber As Integer = -1
        Public Property ImageNumber As Integer
            Get
                Return m_ImageNumber
            End Get
            Set(ByVal Value As Integer)
                m_ImageNumber = Value
            End Set
        End Property

        ''' <summary>
        ''' This switch and the two below are omitted when False. The receiver reads False for both
        ''' an explicit False and a missing element.
        ''' </summary>
        <DataMember(Name:="Rate", EmitDefaultValue:=False)> _
           Private m_Rate As Boolean
        Public Property Rate As Boolean
            Get

                Return m_Rate
            End Get
            Set(ByVal Value As Boolean)
                m_Rate = Value
            End Set
        End Property


        <DataMember(Name:="IsAutomaticTrans", EmitDefaultValue:=False)> _
             Private m_IsAutomaticTrans As Boolean = False
        Public Property IsAutomaticTrans As Boolean
            Get

                Return m_IsAutomaticTrans
            End Get
            Set(ByVal Value As Boolean)
                m_IsAutomaticTrans = Value
            End Set
        End Property

        <DataMember(Name:="TransferCash", EmitDefaultValue:=False)> _
      Private m_TransferCash As Boolean = False
        Public Property TransferCash As Boolean
            Get

                Return m_TransferCash
            End Get
            Set(ByVal Value As Boolean)
                m_TransferCash = Value
            End Set
        End Property

        ''' <summary>
        ''' Left out of the message when Nothing, and then read as Nothing.
        ''' </summary>
        <DataMember(Name:="PaymentInformation", EmitDefaultValue:=False)> _
            Private m_PaymentInformation As Objects.Billing.ApplyCash
        Public Property PaymentInformation As Objects.Billing.ApplyCash
            Get

                Return m_PaymentInformation
            End Get
            Set(ByVal Value As Objects.Billing.ApplyCash)
                m_PaymentInformation = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal Value As Boolean)
                m_OperationSuccessful = Value
            End Set
        End Property

        <DataMember(Name:="printGUIDs", EmitDefaultValue:=False)> _
                Private m_printGUIDs() As String
        Public Property printGUIDs() As String()
            Get

                Return m_printGUIDs
            End Get
            Set(ByVal value As String())
                m_printGUIDs = value
            End Set
        End Property

        <OnSerializing()> _
                Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The Nothing check guards the Count call. An empty array becomes Nothing so that
            ' EmitDefaultValue False leaves it out, while an array holding one or more GUIDs is
            ' written as is.
            If (m_printGUIDs IsNot Nothing) Then
                If (m_printGUIDs.Count = 0) Then m_printGUIDs = Nothing
            End If
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores an empty array on the sender after writing. A field that held Nothing
            ' before serializing also ends up with an empty array.
            If (m_printGUIDs Is Nothing) Then m_printGUIDs = New String() {}
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A response without printGUIDs arrives with an empty array here, so callers can loop
            ' over it without a null check.
            If (m_printGUIDs Is Nothing) Then m_printGUIDs = New String() {}
        End Sub

    End Class

    <MessageContract(WrapperName:="IssueByPolicyId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="IssueByPolicyId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
