' Request payload with an integer TransferFromPolicyId and a PolicyNumber string, plus
' serialization callbacks that keep that string from being Nothing once serialization or
' deserialization has run.
Imports System
Imports System.Runtime.Serialization

Namespace BillingService.TransferCredit
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="TransferFromPolicyId", EmitDefaultValue:=False)> Private m_TransferFromPolicyId As Int32
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String

        Public Property TransferFromPolicyId As Int32
            Get
                Return m_TransferFromPolicyId
            End Get

            Set(value As Int32)
                m_TransferFromPolicyId = Value
            End Set

        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                m_PolicyNumber = value
            End Set

        End Property

        ''' <summary>
        ''' Empty or whitespace policy numbers become Nothing just before writing, so
        ''' EmitDefaultValue False leaves the element out.
        ''' </summary>
        <OnSerializing>Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
        End Sub

        ''' <summary>
        ''' After writing, Nothing is turned back into String.Empty, so a whitespace-only number
        ''' such as two spaces ends as an empty string on the sender too.
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
        End Sub

        ''' <summary>
        ''' A received message without PolicyNumber leaves the field Nothing, and this callback sets
        ''' it to String.Empty.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
        End Sub

    End Class
End Namespace
