' Message contracts for fetching policy summaries by policy id. RequestData sends the id, and
' ResponseData returns an InsCollection of PolicySummary, registered as a known type. Request and
' Response use the GetPolicySummary wrapper names.
#Region " Imports "

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

#End Region

#Region " GetPolicySummary "

Namespace PolicyService.GetPolicySummary

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(PolicySummary))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer reads and writes this field directly and bypasses the getter. An
        ''' untouched field is Nothing and is omitted, while a collection created by the getter is
        ''' written even when it is empty.
        ''' </summary>
        <DataMember(Name:="PolicySummaries", EmitDefaultValue:=False)>
        Private m_PolicySummaries As InsCollection(Of PolicySummary)
        Public Property PolicySummaries() As InsCollection(Of PolicySummary)
            Get
                ' Creates an empty collection on first access, so the property never returns
                ' Nothing. This also holds after deserializing a response that carried no
                ' summaries.
                If Me.m_PolicySummaries Is Nothing Then Me.m_PolicySummaries = New InsCollection(Of PolicySummary)()
                Return Me.m_PolicySummaries
            End Get
            Set(value As InsCollection(Of PolicySummary))
                Me.m_PolicySummaries = value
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

    <MessageContract(IsWrapped:=True, WrapperName:="GetPolicySummary.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="GetPolicySummary.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
