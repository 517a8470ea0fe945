' Message contracts for finding the policies tied to a billing account. RequestData sends the
' account id as a string, and ResponseData returns an InsCollection of QuickLookup entries. The
' request's hooks drop a blank account id from the message and keep the in-memory field non-null
' both before and after. Request and Response wrap these under the
' GetPolicyIdAndNumForBillingAccount element names.
#Region " Imports "

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

#End Region

#Region " GetPolicyIdAndNumForBillingAccount "

Namespace PolicyService.GetPolicyIdAndNumForBillingAccount

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The id is typed as String, not Integer, so blank and whitespace values are possible; the
        ''' hooks below handle them.
        ''' </summary>
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
        Private m_BillingAccountId As String
        Public Property BillingAccountId() As String
            Get
                Return Me.m_BillingAccountId
            End Get
            Set(value As String)
                Me.m_BillingAccountId = value
            End Set
        End Property

#Region " On Serialization Methods "

        ''' <summary>
        ''' Blank or whitespace ids become Nothing just before writing, so EmitDefaultValue leaves
        ''' the element out. For example, " " is not sent at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(Me.m_BillingAccountId) Then Me.m_BillingAccountId = Nothing

        End Sub

        ''' <summary>
        ''' After writing, this sets the sender's field back to String.Empty, so a whitespace id is
        ''' now empty locally instead of its original text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If Me.m_BillingAccountId Is Nothing Then Me.m_BillingAccountId = String.Empty

        End Sub

        ''' <summary>
        ''' An absent element leaves the field Nothing after reading. It becomes String.Empty, so
        ''' the service sees an empty id rather than Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If Me.m_BillingAccountId Is Nothing Then Me.m_BillingAccountId = String.Empty

        End Sub

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.QuickLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Policies", EmitDefaultValue:=False)>
        Private m_Policies As InsCollection(Of Global.Diamond.Common.Objects.Policy.QuickLookup)
        Public Property Policies() As InsCollection(Of Global.Diamond.Common.Objects.Policy.QuickLookup)
            Get
                Return Me.m_Policies
            End Get
            Set(value As InsCollection(Of Global.Diamond.Common.Objects.Policy.QuickLookup))
                Me.m_Policies = value
            End Set
        End Property

#Region " On Serialization Methods "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region

    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="GetPolicyIdAndNumForBillingAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="GetPolicyIdAndNumForBillingAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
