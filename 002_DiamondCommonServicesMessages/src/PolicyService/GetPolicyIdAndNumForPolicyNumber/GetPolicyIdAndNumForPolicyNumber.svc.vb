' Message contracts for looking up policies by policy number. RequestData carries the number as a
' string, and ResponseData returns the matching QuickLookup entries in an InsCollection. The
' request's serialization hooks send a blank number as no element at all and keep the field
' non-null in memory on both sides. Request and Response use the GetPolicyIdAndNumForPolicyNumber
' wrapper names.
#Region " Imports "

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

#End Region

#Region " GetPolicyIdAndNumForPolicyNumber "

Namespace PolicyService.GetPolicyIdAndNumForPolicyNumber

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String
        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(value As String)
                Me.m_PolicyNumber = value
            End Set
        End Property

#Region " On Serialization Methods "

        ''' <summary>
        ''' Before writing, a null, empty or whitespace number is set to Nothing so it is omitted.
        ''' For example, "ABC" is sent unchanged, while "   " is not sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing

        End Sub

        ''' <summary>
        ''' After writing, Nothing is turned back into String.Empty on the sender's object, so a
        ''' whitespace number does not survive the call.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty

        End Sub

        ''' <summary>
        ''' A message without a PolicyNumber element deserializes to Nothing, which is replaced with
        ''' String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty

        End Sub

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.QuickLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' An unset collection is omitted from the message, so the receiver may get Nothing rather
        ''' than an empty collection.
        ''' </summary>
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

    <MessageContract(IsWrapped:=True, WrapperName:="GetPolicyIdAndNumForPolicyNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="GetPolicyIdAndNumForPolicyNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
