' Describes a suspended cash record as a data contract object. It holds a bank account, balance,
' billing cash and transfer ids, payor, policy, user and payment type, and flags for posting to a
' policy and for check processing, plus one nested SuspenseAccountCash object. Scalar setters
' write through the inherited SetFieldValue, and the nested object is created on first read. The
' Children override registers that nested object in a child list built on top of the base class's
' list. Four string fields follow the cycle that omits blank values on write and restores
' String.Empty after a write or a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Accounting

    <Serializable(), _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
     Public Class SuspendedCashInfo
        Inherits InsObject

        <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> Protected m_BankAccountId As Integer
        <DataMember(Name:="Balance", EmitDefaultValue:=False)> Protected m_Balance As Decimal
        <DataMember(Name:="BillingCashId", EmitDefaultValue:=False)> Protected m_BillingCashId As Integer
        ''' <summary>
        ''' The DataField name is separate from the DataMember name, and this class never reads it.
        ''' Changing one does not change the other.
        ''' </summary>
        <DataField("transfer_num"), DataMember(Name:="TransferNum", EmitDefaultValue:=False)> Protected m_TransferNum As Integer
        <DataMember(Name:="IsAutomated", EmitDefaultValue:=False)> Protected m_IsAutomated As Boolean
        <DataField("payor_name"), DataMember(Name:="PayorName", EmitDefaultValue:=False)> Protected m_PayorName As String = String.Empty
        <DataMember(Name:="PostSuspensePaymentToPolicy", EmitDefaultValue:=False)> Protected m_PostSuspensePaymentToPolicy As Boolean
        <DataMember(Name:="SubmitToCheckProcessing", EmitDefaultValue:=False)> Protected m_SubmitToCheckProcessing As Boolean
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        <DataField("[user]"), DataMember(Name:="User", EmitDefaultValue:=False)> Protected m_User As String
        ''' <summary>
        ''' The DataMember name is Type, but the property is PaymentType and SetFieldValue is given
        ''' "PaymentType". Renaming the property leaves the serialized name alone, while changing
        ''' the DataMember name changes what is written and expected on read.
        ''' </summary>
        <DataField("type"), DataMember(Name:="Type", EmitDefaultValue:=False)> Protected m_PaymentType As String
        ''' <summary>
        ''' When Nothing, the nested object is omitted from output, and the string callbacks never
        ''' touch it. After a read that lacks it, the field stays Nothing until the getter creates
        ''' one.
        ''' </summary>
        <DataMember(Name:="AccountingSuspendedCash", EmitDefaultValue:=False)> Protected m_AccountingSuspendedCash As SuspenseAccountCash

        Public Property BankAccountId() As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BankAccountId, value, "BankAccountId", True)
            End Set
        End Property
        Public Property Balance() As Decimal
            Get
                Return m_Balance
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Balance, value, "Balance", True)
            End Set
        End Property
        Public Property BillingCashId() As Integer
            Get
                Return m_BillingCashId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingCashId, value, "BillingCashId", True)
            End Set
        End Property
        Public Property TransferNum() As Integer
            Get
                Return m_TransferNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_TransferNum, value, "TransferNum", True)
            End Set
        End Property
        Public Property IsAutomated() As Boolean
            Get
                Return m_IsAutomated
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsAutomated, value, "IsAutomated", True)
            End Set
        End Property
        Public Property PayorName() As String
            Get
                Return m_PayorName
            End Get
            Set(value As String)
                SetFieldValue(m_PayorName, value, "PayorName", True)
            End Set
        End Property
        Public Property PostSuspensePaymentToPolicy() As Boolean
            Get
                Return m_PostSuspensePaymentToPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PostSuspensePaymentToPolicy, value, "PostSuspensePaymentToPolicy", True)
            End Set
        End Property
        Public Property SubmitToCheckProcessing() As Boolean
            Get
                Return m_SubmitToCheckProcessing
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SubmitToCheckProcessing, value, "SubmitToCheckProcessing", True)
            End Set
        End Property
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property
        Public Property User() As String
            Get
                Return m_User
            End Get
            Set(value As String)
                SetFieldValue(m_User, value, "User", True)
            End Set
        End Property
        Public Property PaymentType() As String
            Get
                Return m_PaymentType
            End Get
            Set(value As String)
                SetFieldValue(m_PaymentType, value, "PaymentType", True)
            End Set
        End Property

        Public Property AccountingSuspendedCash() As SuspenseAccountCash
            Get
                ' On first read of an instance with no nested object, an empty SuspenseAccountCash
                ' is made and ResetIsChanged is called on it before it is returned, so this getter
                ' never returns Nothing. Because the getter writes the field, any read, including
                ' one through Children, leaves a nested instance that will then be serialized.
                If (m_AccountingSuspendedCash Is Nothing) Then
                    m_AccountingSuspendedCash = New SuspenseAccountCash
                    m_AccountingSuspendedCash.ResetIsChanged()
                End If
                Return m_AccountingSuspendedCash
            End Get
            Set(ByVal value As SuspenseAccountCash)
                ' Unlike every other setter here, this one passes False as the last SetFieldValue
                ' argument. An assigned Nothing is stored, and the next read replaces it with a
                ' new empty instance.
                SetFieldValue(m_AccountingSuspendedCash, value, "AccountingSuspendedCash", False)
            End Set
        End Property

        ''' <summary>
        ''' The child list is marked NonSerialized and is not a DataMember, so it is never written
        ''' and is rebuilt on first access after a read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of SuspendedCashInfo)
        Public Overrides ReadOnly Property Children() As Children
            Get
                If (m_Children Is Nothing) Then
                    ' The new list is built from MyBase.Children, so children registered by the
                    ' base class are kept and the nested cash object is added alongside them.
                    m_Children = New Children(Of SuspendedCashInfo)(MyBase.Children)
                    With m_Children
                        ' Registers AccountingSuspendedCash under its property name with getter
                        ' and setter lambdas. Another nested object property would need its own
                        ' Add here to be reachable through Children.
                        .Add(Of SuspenseAccountCash)("AccountingSuspendedCash", Function(x) x.AccountingSuspendedCash, Sub(x, y) x.AccountingSuspendedCash = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Before the write, a blank PayorName, Description, User or PaymentType becomes Nothing
        ''' and is omitted. The ids, balance and flags are omitted only when they equal 0 or False.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_PayorName) Then
                Me.m_PayorName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_User) Then
                Me.m_User = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PaymentType) Then
                Me.m_PaymentType = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts String.Empty back into the four strings after the write. Description, User and
        ''' PaymentType start as Nothing on a new instance, so a write also turns them into
        ''' String.Empty here.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_PayorName Is Nothing Then
                Me.m_PayorName = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
            If Me.m_User Is Nothing Then
                Me.m_User = String.Empty
            End If
            If Me.m_PaymentType Is Nothing Then
                Me.m_PaymentType = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' After a read, absent strings become String.Empty. The nested cash object is left as
        ''' Nothing and is created only when its getter runs.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_PayorName Is Nothing Then
                Me.m_PayorName = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
            If Me.m_User Is Nothing Then
                Me.m_User = String.Empty
            End If
            If Me.m_PaymentType Is Nothing Then
                Me.m_PaymentType = String.Empty
            End If
        End Sub
    End Class

End Namespace
