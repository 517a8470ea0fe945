' Holds a bank-account payment setup: account holder, bank, branch and routing details, a
' deduction day, recurring and prenote flags, policy id and image number fields, and a nested
' token result object, all as a data contract object built on InsObject. Every property setter
' hands its backing field, the new value and the property name to the inherited SetFieldValue
' instead of assigning directly. Three serialization callbacks keep seven text fields consistent:
' blank ones are set to Nothing just before writing so they drop out of the output, then set back
' to String.Empty after writing and after reading. Children builds one cached list per instance,
' layered on the base list, that names the token result object with a getter and a setter.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.EFT
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.ProductExtensibility

Namespace Objects.EFT

    ''' <summary>
    ''' Serializable serves the runtime formatters, while DataContract sets the namespace for the
    ''' data contract serializer, which writes only the fields tagged DataMember.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Eft
        Inherits InsObject

        ''' <summary>
        ''' Every DataMember in this class sets EmitDefaultValue to False, so a field at its type
        ''' default (Nothing, 0 or False) is not written and keeps that default when read back; for
        ''' example a DeductionDay of 0 is left out and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AccountHolder")>
        Protected m_AccountHolder As String
        <DataMember(EmitDefaultValue:=False, Name:="BankAccountTypeId")>
        Protected m_BankAccountTypeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PendingNbOrRenewal")>
        Protected m_PendingNbOrRenewal As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="FinancialInstitution")>
        Protected m_FinancialInstitution As String
        <DataMember(EmitDefaultValue:=False, Name:="RoutingNumber")>
        Protected m_RoutingNumber As String
        ''' <summary>
        ''' Only this field and m_GeneratePrenote carry a DataField mapping in this class; this one
        ''' names the column policy_id.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
        <DataField("policy_id")>
        Protected m_PolicyId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
        Protected m_PolicyImageNum As Integer

        <DataMember(EmitDefaultValue:=False, Name:="AccountNumber")>
        Protected m_AccountNumber As String
        <DataMember(EmitDefaultValue:=False, Name:="DeductionDay")>
        Protected m_DeductionDay As Integer
        <DataMember(EmitDefaultValue:=False, Name:="EftAccountId")>
        Protected m_EftAccountId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="BillingActivityTypeId")>
        Protected m_BillingActivityTypeId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="BankNumber")>
        Protected m_BankNumber As String

        <DataMember(EmitDefaultValue:=False, Name:="BranchNumber")>
        Protected m_BranchNumber As String

        ''' <summary>
        ''' Because False is the default and is not emitted, a reader cannot tell an explicit False
        ''' from a member that was never sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="GeneratePrenote")>
        <DataField("generate_prenote")>
        Protected m_GeneratePrenote As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="CustomerProfileId")>
        Protected m_CustomerProfileId As String

        <DataMember(EmitDefaultValue:=False, Name:="PaymentProfileId")>
        Protected m_PaymentProfileId As String

        <DataMember(EmitDefaultValue:=False, Name:="BankAccountHolderName")>
        Protected m_BankAccountHolderName As String
        <DataMember(EmitDefaultValue:=False, Name:="IsRecurring")>
        Protected m_IsRecurring As Boolean

        ''' <summary>
        ''' A nested object rather than a scalar; it is the single member registered in Children
        ''' below, under the name EFTTokenReturnData.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EFTTokenReturnData")>
        Protected m_EFTTokenReturnData As EFTTokenReturnData

        ''' <summary>
        ''' Has no DataMember and is marked NonSerialized, so it is never written and is Nothing
        ''' after deserialization, which makes the Children getter rebuild it.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Eft)

        Public Property AccountHolder As String
            Get
                Return m_AccountHolder
            End Get
            Set(value As String)
                ' Setters go through SetFieldValue with the field, value and property name, so the
                ' base class performs the update; writing m_AccountHolder directly skips that
                ' call.
                SetFieldValue(Of String)(m_AccountHolder, value, "AccountHolder", True)
            End Set
        End Property

        Public Property BankAccountTypeId As Integer
            Get
                Return m_BankAccountTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BankAccountTypeId, value, "BankAccountTypeId", True)
            End Set
        End Property

        Public Property PendingNbOrRenewal As Boolean
            Get
                Return m_PendingNbOrRenewal
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PendingNbOrRenewal, value, "PendingNbOrRenewal", True)
            End Set
        End Property

        Public Property FinancialInstitution As String
            Get
                Return m_FinancialInstitution
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FinancialInstitution, value, "FinancialInstitution", True)
            End Set
        End Property

        Public Property RoutingNumber As String
            Get
                Return m_RoutingNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RoutingNumber, value, "RoutingNumber", True)
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property AccountNumber As String
            Get
                Return m_AccountNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        Public Property DeductionDay As Integer
            Get
                Return m_DeductionDay
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DeductionDay, value, "DeductionDay", True)
            End Set
        End Property

        Public Property EftAccountId As Integer
            Get
                Return m_EftAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_EftAccountId, value, "EftAccountId", True)
            End Set
        End Property

        Public Property BillingActivityTypeId As Integer
            Get
                Return m_BillingActivityTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingActivityTypeId, value, "BillingActivityTypeId", True)
            End Set
        End Property

        Public Property BankNumber As String
            Get
                Return m_BankNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_BankNumber, value, "BankNumber", True)
            End Set
        End Property

        Public Property BranchNumber As String
            Get
                Return m_BranchNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_BranchNumber, value, "BranchNumber", True)
            End Set
        End Property

        Public Property GeneratePrenote As Boolean
            Get
                Return m_GeneratePrenote
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_GeneratePrenote, value, "GeneratePrenote", True)
            End Set
        End Property

        Public Property CustomerProfileId As String
            Get
                Return m_CustomerProfileId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CustomerProfileId, value, "CustomerProfileId", True)
            End Set
        End Property

        Public Property PaymentProfileId As String
            Get
                Return m_PaymentProfileId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PaymentProfileId, value, "PaymentProfileId", True)
            End Set
        End Property

        Public Property BankAccountHolderName As String
            Get
                Return m_BankAccountHolderName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_BankAccountHolderName, value, "BankAccountHolderName", True)
            End Set
        End Property
        Public Property IsRecurring As Boolean
            Get
                Return m_IsRecurring
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_IsRecurring, value, "IsRecurring", True)
            End Set
        End Property

        Public Property EFTTokenReturnData As EFTTokenReturnData
            Get
                Return m_EFTTokenReturnData
            End Get
            Set(value As EFTTokenReturnData)
                ' Unlike every other setter in this class, this one passes False as the last
                ' SetFieldValue argument.
                SetFieldValue(Of EFTTokenReturnData)(m_EFTTokenReturnData, value, "EFTTokenReturnData", False)
            End Set
        End Property

        ''' <summary>
        ''' Returns a Children(Of Eft) that wraps the base class's list and adds one named entry for
        ''' the token result object; it is cached in m_Children so the list is built only once per
        ''' instance.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children

            Get

                ' Built lazily, which also covers instances made by deserialization, where
                ' m_Children starts as Nothing.
                If m_Children Is Nothing Then

                    m_Children = New Children(Of Eft)(MyBase.Children)

                    ' The lambdas read and write through the public property, so a value set
                    ' through this entry also passes through SetFieldValue.
                    m_Children.Add(Of EFTTokenReturnData)("EFTTokenReturnData", Function(x As Eft) x.EFTTokenReturnData, Sub(x As Eft, y As EFTTokenReturnData) x.EFTTokenReturnData = y)

                End If

                Return m_Children

            End Get

        End Property

        ''' <summary>
        ''' Runs just before writing: each of the seven optional text fields that holds Nothing, an
        ''' empty string or only whitespace is set to Nothing, so with EmitDefaultValue False it is
        ''' left out; for example a RoutingNumber of three spaces is not written. CustomerProfileId
        ''' and PaymentProfileId are not checked and are written as they stand.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_AccountHolder) Then

                m_AccountHolder = Nothing

            End If

            If String.IsNullOrWhiteSpace(m_FinancialInstitution) Then

                m_FinancialInstitution = Nothing

            End If

            If String.IsNullOrWhiteSpace(m_RoutingNumber) Then

                m_RoutingNumber = Nothing

            End If

            If String.IsNullOrWhiteSpace(m_AccountNumber) Then

                m_AccountNumber = Nothing

            End If

            If String.IsNullOrWhiteSpace(m_BankNumber) Then

                m_BankNumber = Nothing

            End If

            If String.IsNullOrWhiteSpace(m_BranchNumber) Then

                m_BranchNumber = Nothing

            End If

            If String.IsNullOrWhiteSpace(m_BankAccountHolderName) Then

                m_BankAccountHolderName = Nothing

            End If

        End Sub

        ''' <summary>
        ''' Runs after writing and turns the same seven fields from Nothing back into String.Empty,
        ''' so the live object keeps non-null strings; a field that held only whitespace ends up as
        ''' String.Empty rather than its earlier text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_AccountHolder Is Nothing Then

                m_AccountHolder = String.Empty

            End If

            If m_FinancialInstitution Is Nothing Then

                m_FinancialInstitution = String.Empty

            End If

            If m_RoutingNumber Is Nothing Then

                m_RoutingNumber = String.Empty

            End If

            If m_AccountNumber Is Nothing Then

                m_AccountNumber = String.Empty

            End If

            If m_BankNumber Is Nothing Then

                m_BankNumber = String.Empty

            End If

            If m_BranchNumber Is Nothing Then

                m_BranchNumber = String.Empty

            End If

            If m_BankAccountHolderName Is Nothing Then

                m_BankAccountHolderName = String.Empty

            End If

        End Sub

        ''' <summary>
        ''' Runs after reading: any of the seven fields absent from the data, including ones left
        ''' out because they were blank, arrives as Nothing and is set to String.Empty, so callers
        ''' can read these properties without a null check. The two profile id strings get no such
        ''' step and may remain Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_AccountHolder Is Nothing Then

                m_AccountHolder = String.Empty

            End If

            If m_FinancialInstitution Is Nothing Then

                m_FinancialInstitution = String.Empty

            End If

            If m_RoutingNumber Is Nothing Then

                m_RoutingNumber = String.Empty

            End If

            If m_AccountNumber Is Nothing Then

                m_AccountNumber = String.Empty

            End If

            If m_BankNumber Is Nothing Then

                m_BankNumber = String.Empty

            End If

            If m_BranchNumber Is Nothing Then

                m_BranchNumber = String.Empty

            End If

            If m_BankAccountHolderName Is Nothing Then

                m_BankAccountHolderName = String.Empty

            End If

        End Sub

    End Class

End Namespace
