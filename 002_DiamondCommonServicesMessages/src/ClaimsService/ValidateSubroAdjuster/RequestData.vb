' Defines the request and response messages for validating a subrogation adjuster on a claim
' feature. RequestData carries the save attempt, the claim control, claimant and feature numbers,
' the reporter, a version, feature and financial data, personnel and a DiamondValidation
' collection. ResponseData returns Success and a list of DataItem wrappers, each holding one
' DiamondValidation. The serialization hooks on RequestData keep ReportedBy as String.Empty in
' memory but Nothing on the wire. They do this by nulling it before writing, restoring it after
' writing and filling it after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports clm = Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims
Imports System.Xml.Serialization

Namespace ClaimsService.ValidateSubroAdjuster
    <DataContract(Name:="RequestData")>
    <KnownType(GetType(DiamondValidation))>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As SaveAttempt

        ''' <summary>
        ''' These three numbers identify the target as claim control, claimant and feature. Each one
        ''' equal to 0 is omitted from the message.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        ''' <summary>
        ''' This field is kept as String.Empty in memory but omitted from the message when blank,
        ''' through the three hooks at the end of the class.
        ''' </summary>
        <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)>
        Private m_ReportedBy As String

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        <DataMember(Name:="FeatureData", EmitDefaultValue:=False)>
        Private m_FeatureData As Feature

        <DataMember(Name:="FinancialData", EmitDefaultValue:=False)>
        Private m_FinancialData As Financials

        <DataMember(Name:="Personnel", EmitDefaultValue:=False)>
        Private m_Personnel As PersonnelData

        ''' <summary>
        ''' This collection starts Nothing and has no lazy getter. When unset it is left out of the
        ''' request.
        ''' </summary>
        <DataMember(Name:="DiamondValidationArray", EmitDefaultValue:=False)>
        Private m_DiamondValidationArray As InsCollection(Of DiamondValidation)


        'Internal Properties
#Region "Private Properties"
#End Region

        'Public Properties
#Region "Public Properties"
        Public Property SaveAttempt() As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set
                ' This setter uses the implicit Value parameter of the property's own type.
                m_SaveAttempt = Value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        Public Property ReportedBy() As String
            Get
                Return m_ReportedBy
            End Get
            Set(value As String)
                m_ReportedBy = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property FeatureData() As Feature
            Get
                Return m_FeatureData
            End Get
            Set(value As Feature)
                m_FeatureData = value
            End Set
        End Property

        Public Property FinancialData() As Financials
            Get
                Return m_FinancialData
            End Get
            Set(value As Financials)
                m_FinancialData = value
            End Set
        End Property

        Public Property Personnel() As PersonnelData
            Get
                Return m_Personnel
            End Get
            Set(value As PersonnelData)
                m_Personnel = value
            End Set
        End Property

        Public Property DiamondValidationArray() As InsCollection(Of DiamondValidation)
            Get
                Return m_DiamondValidationArray
            End Get
            Set(value As InsCollection(Of DiamondValidation))
                m_DiamondValidationArray = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region
        ''' <summary>
        ''' The field is turned to Nothing just before writing so that EmitDefaultValue False drops
        ''' it. For example, "" or "   " both become Nothing and no ReportedBy element is sent.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' set to null when no value
            If String.IsNullOrWhiteSpace(m_ReportedBy) Then
                m_ReportedBy = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, a Nothing value is restored to String.Empty, so code using the object
        ''' afterwards never sees Nothing. A whitespace value such as "   " comes back as "", not as
        ''' its original spaces.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            'return object back to original state
            If m_ReportedBy Is Nothing Then
                m_ReportedBy = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A received message with no ReportedBy element leaves the field Nothing. This sets it to
        ''' String.Empty so readers get the same value the sender held for a blank reporter.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' convert back from json
            If m_ReportedBy Is Nothing Then
                m_ReportedBy = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' DataItem wraps a single DiamondValidation as one entry in the response's DataItems
    ''' collection. The DataContract attribute governs its data-contract shape.
    ''' </summary>
    <DataContract>
    <Serializable>
    Public Class DataItem
        Inherits InsObject

        ''' <summary>
        ''' An entry whose DiamondValidation is Nothing is serialized without that member.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As DiamondValidation
        Public Property DiamondValidation As DiamondValidation
            Get
                Return Me.m_DiamondValidation
            End Get

            Set(value As DiamondValidation)
                Me.m_DiamondValidation = value
            End Set
        End Property
    End Class

    <DataContract(Name:="ResponseData")>
    <KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' This property has no setter, so callers fill the collection by adding to the instance it
        ''' returns. The getter creates that instance on first read. If the property is never read,
        ''' the field stays Nothing and no DataItems element is emitted.
        ''' </summary>
        Public ReadOnly Property DataItems As InsCollection(Of DataItem)
            Get
                ' Lazy Instantiation
                If Me.m_DataItems Is Nothing Then
                    Me.m_DataItems = New InsCollection(Of DataItem)
                End If

                Return Me.m_DataItems
            End Get
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' These response hooks are empty. Unlike the request, no member is normalized around
        ''' serialization.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
    End Class
    ''' <summary>
    ''' These wrapper names identify the ValidateSubroAdjuster request and response bodies on the
    ''' wire.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="ValidateSubroAdjuster.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="ValidateSubroAdjuster.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
