' Declares the messages for a closed-claim summary. The request carries a claim control id, and
' the response returns DataItem rows that each extend Objects.Claims.Financials. Each row adds
' claimant and feature numbers, a claimant name, coverage and subcoverage descriptions, a feature
' status and a close date. ResponseData gathers the rows in DataItems and is the body of Response
' through ResponseBase. The DataItem serialization callbacks keep blank text off the wire, and
' afterwards its four text fields hold String.Empty rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Objects = Diamond.Common.Objects
Imports System.Xml.Serialization

#Region "Namespace: LoadCloseClaimSummary"

Namespace ClaimsService.LoadCloseClaimSummary

    ''' <summary>
    ''' This class has no explicit constructor, so the implicit parameterless one is used. The id is
    ''' omitted from the message when it is 0.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimControlId As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The class inherits the Financials members and adds the per-feature fields below. Every added
    ''' member uses EmitDefaultValue False, so zero numbers, Nothing strings and an unset CloseDate
    ''' are not written.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class DataItem
        Inherits Objects.Claims.Financials

#Region " Data Members "

        ''' <summary>
        ''' Here DataMember comes before DataField. The order of the attributes has no effect, and
        ''' the DataField names differ from the wire names.
        ''' </summary>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        <DataField("claimant_num")>
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        <DataField("claimfeature_num")>
        Private m_FeatureNum As Integer

        <DataMember(Name:="ClaimantName", EmitDefaultValue:=False)>
        <DataField("claimant_name")>
        Private m_ClaimantName As String

        <DataMember(Name:="CoverageDscr", EmitDefaultValue:=False)>
        <DataField("coverage_dscr")>
        Private m_CoverageDscr As String

        <DataMember(Name:="SubCoverageDscr", EmitDefaultValue:=False)>
        <DataField("subcoverage_dscr")>
        Private m_SubCoverageDscr As String

        <DataMember(Name:="FeatureStatusDscr", EmitDefaultValue:=False)>
        <DataField("feature_status")>
        Private m_FeatureStatusDscr As String

        ''' <summary>
        ''' An unset CloseDate holds DateTime's default value, so it is left out of the message and
        ''' the receiver gets that same default.
        ''' </summary>
        <DataMember(Name:="CloseDate", EmitDefaultValue:=False)>
        <DataField("close_date")>
        Private m_CloseDate As DateTime

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimantNum As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum As Integer
            Get
                Return Me.m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                Me.m_FeatureNum = value
            End Set
        End Property

        Public Property ClaimantName As String
            Get
                Return Me.m_ClaimantName
            End Get
            Set(ByVal value As String)
                Me.m_ClaimantName = value
            End Set
        End Property

        Public Property CoverageDscr As String
            Get
                Return Me.m_CoverageDscr
            End Get
            Set(ByVal value As String)
                Me.m_CoverageDscr = value
            End Set
        End Property

        Public Property SubCoverageDscr As String
            Get
                Return Me.m_SubCoverageDscr
            End Get
            Set(ByVal value As String)
                Me.m_SubCoverageDscr = value
            End Set
        End Property

        Public Property FeatureStatusDscr As String
            Get
                Return Me.m_FeatureStatusDscr
            End Get
            Set(ByVal value As String)
                Me.m_FeatureStatusDscr = value
            End Set
        End Property

        Public Property CloseDate As DateTime
            Get
                Return Me.m_CloseDate
            End Get
            Set(ByVal value As DateTime)
                Me.m_CloseDate = value
            End Set
        End Property

#End Region

#Region " Serialization Events "

        ''' <summary>
        ''' Before writing, each of the four text fields that is null, empty or whitespace-only is
        ''' set to Nothing so it is dropped. Example: FeatureStatusDscr = "" becomes Nothing, and no
        ''' FeatureStatusDscr element is sent. Members inherited from Financials are not touched
        ''' here.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_ClaimantName) Then
                m_ClaimantName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CoverageDscr) Then
                m_CoverageDscr = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SubCoverageDscr) Then
                m_SubCoverageDscr = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FeatureStatusDscr) Then
                m_FeatureStatusDscr = Nothing
            End If

        End Sub

        ''' <summary>
        ''' After writing, each Nothing is reset to String.Empty on the sender's object. A
        ''' whitespace-only value therefore ends as "", not as its original text.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_ClaimantName Is Nothing Then
                m_ClaimantName = String.Empty
            End If

            If m_CoverageDscr Is Nothing Then
                m_CoverageDscr = String.Empty
            End If

            If m_SubCoverageDscr Is Nothing Then
                m_SubCoverageDscr = String.Empty
            End If

            If m_FeatureStatusDscr Is Nothing Then
                m_FeatureStatusDscr = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' After reading, any of the four strings that the message left out is filled in with
        ''' String.Empty, so readers get "" instead of Nothing.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ClaimantName Is Nothing Then
                m_ClaimantName = String.Empty
            End If

            If m_CoverageDscr Is Nothing Then
                m_CoverageDscr = String.Empty
            End If

            If m_SubCoverageDscr Is Nothing Then
                m_SubCoverageDscr = String.Empty
            End If

            If m_FeatureStatusDscr Is Nothing Then
                m_FeatureStatusDscr = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' KnownType makes DataItem known to the serializer for the rows of the DataItems collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The property is read-only and created on first use, so it never returns Nothing. Callers
        ''' add rows to it rather than replacing it.
        ''' </summary>
        Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                If m_DataItems Is Nothing Then
                    m_DataItems = New InsCollection(Of DataItem)
                End If
                Return m_DataItems
            End Get
        End Property

#End Region

#Region " Serialization Events "

        ''' <summary>
        ''' These callbacks are empty, so serializing the response adds no steps beyond the rows'
        ''' own callbacks.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' The fully qualified attribute has the same effect as the short MessageContract form used in
    ''' the other files.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadCloseClaimSummary.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadCloseClaimSummary.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
