' Holds one installment's values (client, policy, image numbers, amount, due and roll dates,
' installment number) for data contract transfer, with no public setter on any property. The three
' serialization callbacks work as a pair around each write and once after each read. They let a
' blank policy number drop out of the serialized form while keeping PolicyNumber an empty string
' in memory.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ClientInformation

    ''' <summary>
    ''' Represents an installment. Instances of this class are immutable.
    ''' </summary>
    ''' <remarks>This object is a simulated view for storing installment data.</remarks>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class InstallmentView
        Inherits InsObject

        ''' <summary>
        ''' Starts PolicyNumber empty so a new instance never reports Nothing for it; the numeric
        ''' and date fields keep their type defaults.
        ''' </summary>
        Public Sub New()
            m_PolicyNumber = String.Empty
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue False, a ClientId of 0 is left out of the serialized data and
        ''' reads back as 0.
        ''' </summary>
        <DataField("client_id")>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer
        Public ReadOnly Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
        End Property

        Public ReadOnly Property Description As String
            Get
                ' Derived from BillingInstallmentNumber on every read and never serialized; e.g. 3
                ' gives "Installment #3", and an unset number gives "Installment #0".
                Return $"Installment #{BillingInstallmentNumber.ToString()}"
            End Get
        End Property

        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        Public ReadOnly Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
        End Property

        <DataField("policy")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String
        Public ReadOnly Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
        End Property

        <DataField("activeimage_num")>
        <DataMember(Name:="ActiveImageNumber", EmitDefaultValue:=False)>
        Private m_ActiveImageNumber As Integer
        Public ReadOnly Property ActiveImageNumber As Integer
            Get
                Return m_ActiveImageNumber
            End Get
        End Property


        <DataField("lastimage_num")>
        <DataMember(Name:="LastImageNumber", EmitDefaultValue:=False)>
        Private m_LastImageNumber As Integer
        Public ReadOnly Property LastImageNumber As Integer
            Get
                Return m_LastImageNumber
            End Get
        End Property

        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Private m_Amount As Decimal
        Public ReadOnly Property Amount As Decimal
            Get
                Return m_Amount
            End Get
        End Property

        <DataField("due_date")>
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)>
        Private m_DueDate As Date
        Public ReadOnly Property DueDate As Date
            Get
                Return m_DueDate
            End Get
        End Property

        <DataField("roll_date")>
        <DataMember(Name:="RollDate", EmitDefaultValue:=False)>
        Private m_RollDate As Date
        Public ReadOnly Property RollDate As Date
            Get
                Return m_RollDate
            End Get
        End Property

        <DataField("billinginstallment_num")>
        <DataMember(Name:="BillingInstallmentNumber", EmitDefaultValue:=False)>
        Private m_BillingInstallmentNumber As Integer
        Public ReadOnly Property BillingInstallmentNumber As Integer
            Get
                Return m_BillingInstallmentNumber
            End Get
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before writing: a blank or whitespace-only policy number becomes Nothing
            ' so EmitDefaultValue False omits it, e.g. "  " is not written at all.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the in-memory empty-string rule after writing, so a whitespace-only value
            ' comes back as an empty string rather than its original spaces.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization does not run the constructor, so an omitted PolicyNumber arrives as
            ' Nothing and is reset to empty here.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub
    End Class

End Namespace
