' Defines the WCF messages for saving a claim feature record. The request identifies the feature
' by claim control id, claimant number and feature number. It also carries a save attempt value, a
' reporter name, a version id, and the feature and financial data. The response returns DataItem
' entries, each holding a DiamondValidation. Hooks around serialization keep a blank reporter name
' off the wire and turn Nothing back into an empty string after each pass.
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Namespace ClaimsService.SaveFeatureRecord

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' With EmitDefaultValue off, the enum's zero-valued member is omitted and reads back as
        ''' that same member.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property SaveAttempt As Enums.Claims.SaveAttempt

        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimControlId As Integer
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimantNum As Integer
        <DataMember(EmitDefaultValue:=False)>
        Public Property FeatureNum As Integer
        ''' <summary>
        ''' The attribute sits on the field, so the serializer writes m_ReportedBy under the name
        ''' "ReportedBy"; the property itself is not serialized.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ReportedBy")>
        Private m_ReportedBy As String
        Public Property ReportedBy As String
            Get
                Return m_ReportedBy
            End Get
            Set(value As String)
                m_ReportedBy = value
            End Set
        End Property
        <DataMember(EmitDefaultValue:=False)>
        Public Property VersionId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property FeatureData As Claims.Feature.Feature
        <DataMember(EmitDefaultValue:=False)>
        Public Property FinancialData As Claims.Financials

        ''' <summary>
        ''' Runs just before writing. A whitespace-only or empty name becomes Nothing, so
        ''' EmitDefaultValue leaves the element out instead of sending blanks. For example, "   "
        ''' becomes Nothing and no ReportedBy element is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_ReportedBy) Then
                Me.m_ReportedBy = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns Nothing back into an empty string, so the sender's object
        ''' stays usable. The original whitespace is not restored, so "   " ends as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_ReportedBy Is Nothing Then
                Me.m_ReportedBy = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' On the receiving side, a missing ReportedBy element leaves the field Nothing because
        ''' deserialization skips constructors and initializers. This sets it to an empty string, so
        ''' readers get "" instead of Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_ReportedBy Is Nothing Then
                Me.m_ReportedBy = String.Empty
            End If
        End Sub
    End Class
    ''' <summary>
    ''' Registers DataItem so the serializer recognizes the response's items.
    ''' </summary>
    <KnownType(GetType(DataItem))>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Starts as Nothing and is filled in only by the DataItems getter below.
        ''' </summary>
        Private m_DataItems As InsCollection(Of DataItem)

        <DataMember(EmitDefaultValue:=False)>
        Public ReadOnly Property DataItems As InsCollection(Of DataItem)
            Get
                ' Created on first access, so callers can add items without a setter, and
                ' serialization always finds a collection. An empty one is therefore still written
                ' despite EmitDefaultValue being off.
                If Me.m_DataItems Is Nothing Then
                    Me.m_DataItems = New InsCollection(Of DataItem)
                End If
                Return Me.m_DataItems
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="SaveFeatureRecord.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveFeatureRecord.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    ''' <summary>
    ''' A serializable InsObject carrying one DiamondValidation; a Nothing validation is omitted
    ''' from the message.
    ''' </summary>
    <Serializable>
    <DataContract()>
    Public Class DataItem
        Inherits InsObject
        <DataMember(EmitDefaultValue:=False)>
        Public Property DiamondValidation As DiamondValidation
    End Class


End Namespace
