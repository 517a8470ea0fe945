' Defines the messages that create a manual municipal check. The request carries a manual-check
' flag, tax code and tax code name, address and name ids, payee text, check date, amount and check
' number. Its string fields start as empty strings. `OnSerializing` turns blank strings into
' Nothing so they are left out of the message, and `OnSerialized` and `OnDeserialized` turn
' Nothing back into an empty string. Callers and the service therefore read empty strings rather
' than Nothing, except for a `CheckNumber` on a new instance that has never been set or
' serialized. The response returns only a `Success` flag.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.CreateManualMunicipalCheck

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' False is not emitted, so the receiver reads a missing element as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="IsManualCheck")> _
        Private m_IsManualCheck As Boolean

        ''' <summary>
        ''' The empty-string initializer applies only when the object is constructed.
        ''' `DataContractSerializer` skips it when deserializing, which is why `OnDeserialized`
        ''' resets Nothing to an empty string.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="TaxCode")> _
       Private m_TaxCode As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="TaxCodeName")> _
        Private m_TaxCodeName As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="AddressId")> _
        Private m_AddressId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="NameId")> _
        Private m_NameId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="PayTo")> _
        Private m_PayTo As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="CheckDate")> _
        Private m_CheckDate As InsDateTime

        ''' <summary>
        ''' A 0 amount is left out of the message and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Amount")> _
        Private m_Amount As Decimal

        ''' <summary>
        ''' Unlike the other strings, this field has no initializer, so it is Nothing on a new
        ''' instance until it is set or until a serialization pass has run.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CheckNumber")> _
           Private m_CheckNumber As String


        Public Property IsManualCheck() As Boolean
            Get
                Return m_IsManualCheck
            End Get
            Set(ByVal value As Boolean)
                m_IsManualCheck = value
            End Set
        End Property

        Public Property TaxCode() As String
            Get
                Return m_TaxCode
            End Get
            Set(ByVal value As String)
                m_TaxCode = value
            End Set
        End Property

        Public Property TaxCodeName() As String
            Get
                Return m_TaxCodeName
            End Get
            Set(ByVal value As String)
                m_TaxCodeName = value
            End Set
        End Property
        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                m_AddressId = value
            End Set
        End Property

        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                m_NameId = value
            End Set
        End Property

        Public Property PayTo() As String
            Get
                Return m_PayTo
            End Get
            Set(ByVal value As String)
                m_PayTo = value
            End Set
        End Property

        Public Property CheckDate() As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(ByVal value As InsDateTime)
                m_CheckDate = value
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                m_Amount = value
            End Set
        End Property
        Public Property CheckNumber() As String
            Get
                Return m_CheckNumber
            End Get
            Set(ByVal value As String)
                m_CheckNumber = value
            End Set
        End Property
        ''' <summary>
        ''' This runs before writing. Each blank or whitespace string becomes Nothing, so with
        ''' `EmitDefaultValue` False it does not appear in the message. For example, a `PayTo` of "
        ''' " is not sent.
        ''' </summary>
        <OnSerializing()> _
           Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_TaxCode) Then m_TaxCode = Nothing
            If String.IsNullOrWhiteSpace(m_TaxCodeName) Then m_TaxCodeName = Nothing
            If String.IsNullOrWhiteSpace(m_PayTo) Then m_PayTo = Nothing
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
        End Sub

        ''' <summary>
        ''' This runs after writing and restores Nothing to an empty string on the sender's object.
        ''' Whitespace-only values end up as "", and a `CheckNumber` that was never set also becomes
        ''' "".
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
            If m_TaxCodeName Is Nothing Then m_TaxCodeName = String.Empty
            If m_PayTo Is Nothing Then m_PayTo = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Absent elements deserialize as Nothing, and field initializers are skipped, so this is
        ''' the step that gives the receiver empty strings.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
            If m_TaxCodeName Is Nothing Then m_TaxCodeName = String.Empty
            If m_PayTo Is Nothing Then m_PayTo = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' The response carries only `Success`, which is sent only when True.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")> _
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

    <MessageContract(WrapperName:="CreateManualMunicipalCheck.Request")> _
       Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CreateManualMunicipalCheck.Response")> _
       Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
