Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace ClaimsService.LoadSplitTransactions

    ''' <summary>
    ''' Selects the split data for one claim and claimant. Zeros are not sent and arrive as zero.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Private Instance Variables"

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

#End Region

#Region "Public Properties"

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' One claim feature a transaction can be split to, with the deductibles that apply to it.
    ''' Description is sent as absent when blank and received as empty when absent.
    ''' </summary>
    <DataContract(), Serializable()> _
    <KnownType(GetType(SplitTransactionDeductibleItem))> _
    Public Class SplitTransactionItem
        Inherits InsObject

#Region "Constants"

#End Region

#Region "Private Variables"

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        <DataField("claimfeature_num")> _
        Private m_ClaimFeatureNum As Integer

        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        <DataField("dscr")> _
        Private m_Description As String

        ''' <summary>
        ''' False is not emitted, so an absent IsDepreciable reads as False.
        ''' </summary>
        <DataMember(Name:="IsDepreciable", EmitDefaultValue:=False)> _
        <DataField("is_depreciable")> _
        Private m_IsDepreciable As Boolean

        ''' <summary>
        ''' The wire name is DeductibleItems, not the field name. Clients match on DeductibleItems,
        ''' so renaming the field alone does not change the message.
        ''' </summary>
        <DataMember(Name:="DeductibleItems", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureDeductibles As InsCollection(Of SplitTransactionDeductibleItem)

#End Region

#Region "Properties"

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property IsDepreciable() As Boolean
            Get
                Return m_IsDepreciable
            End Get
            Set(ByVal value As Boolean)
                m_IsDepreciable = value
            End Set
        End Property

        Public Property DeductibleItems() As InsCollection(Of SplitTransactionDeductibleItem)
            Get
                ' Created on first read because deserialization skips constructors, and an omitted
                ' list stays Nothing. The setter accepts Nothing, but the next read replaces it
                ' with a new empty collection.
                If m_ClaimFeatureDeductibles Is Nothing Then m_ClaimFeatureDeductibles = New InsCollection(Of SplitTransactionDeductibleItem)
                Return m_ClaimFeatureDeductibles
            End Get
            Set(ByVal value As InsCollection(Of SplitTransactionDeductibleItem))
                m_ClaimFeatureDeductibles = value
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Serialization Event - call before serialize
        ''' Test data members of type string, set value to nothing when 0 length string
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()> _
        Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank description is sent as an absent member.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the sender's copy to an empty string after writing.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent Description arrives as an empty string, never Nothing.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' One deductible on a feature. The amounts are Integer, so they carry whole units only. Zero
    ''' is not emitted and reads back as 0. For example, DeductibleAmount 500 with
    ''' DeductibleAppliedAmount 0 sends only the 500, and the receiver still sees 0 for the applied
    ''' amount.
    ''' </summary>
    <DataContract(), Serializable()> _
    Public Class SplitTransactionDeductibleItem
        Inherits InsObject

#Region "Constants"

#End Region

#Region "Private Variables"

        <DataMember(Name:="ClaimDeductibleNum", EmitDefaultValue:=False)> _
        <DataField("claimdeductible_num")> _
        Private m_ClaimDeductibleNum As Integer

        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)> _
        <DataField("deductible_amount")> _
        Private m_DeductibleAmount As Integer

        <DataMember(Name:="DeductibleAppliedAmount", EmitDefaultValue:=False)> _
        <DataField("deductible_applied_amount")> _
        Private m_DeductibleAppliedAmount As Integer

        <DataMember(Name:="DeductibleAvailableAmount", EmitDefaultValue:=False)> _
        <DataField("deductible_available_amount")> _
        Private m_DeductibleAvailableAmount As Integer

        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        <DataField("deductible_dscr")> _
        Private m_Description As String

        ''' <summary>
        ''' The feature number is carried on each deductible as well as on its parent
        ''' SplitTransactionItem.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        <DataField("claimfeature_num")> _
        Private m_ClaimFeatureNum As Integer

#End Region

#Region "Properties"

        Public Property ClaimDeductibleNum() As Integer
            Get
                Return m_ClaimDeductibleNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimDeductibleNum = value
            End Set
        End Property

        Public Property DeductibleAmount() As Integer
            Get
                Return m_DeductibleAmount
            End Get
            Set(ByVal value As Integer)
                m_DeductibleAmount = value
            End Set
        End Property

        Public Property DeductibleAppliedAmount() As Integer
            Get
                Return m_DeductibleAppliedAmount
            End Get
            Set(ByVal value As Integer)
                m_DeductibleAppliedAmount = value
            End Set
        End Property

        Public Property DeductibleAvailableAmount() As Integer
            Get
                Return m_DeductibleAvailableAmount
            End Get
            Set(ByVal value As Integer)
                m_DeductibleAvailableAmount = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Serialization Event - call before serialize
        ''' Test data members of type string, set value to nothing when 0 length string
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()> _
        Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank description is sent as an absent member.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the sender's copy to an empty string after writing.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent Description arrives as an empty string, never Nothing.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Both item types are listed so the serializer resolves the features and the deductibles
    ''' nested inside them.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(SplitTransactionItem))> _
    <KnownType(GetType(SplitTransactionDeductibleItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Private Constants"

#End Region

#Region "Private Instance Variables"

        ''' <summary>
        ''' The wire name is SplitTransactionItems while the field is m_Features, so renaming the
        ''' field does not change the message.
        ''' </summary>
        <DataMember(Name:="SplitTransactionItems", EmitDefaultValue:=False)> _
        Private m_Features As InsCollection(Of SplitTransactionItem)

#End Region

#Region "Public Properties"

        Public Property SplitTransactionItems() As InsCollection(Of SplitTransactionItem)
            Get
                ' Created on first read because deserialization skips constructors. Never returns
                ' Nothing, even after the setter is given Nothing.
                If m_Features Is Nothing Then m_Features = New InsCollection(Of SplitTransactionItem)
                Return m_Features
            End Get
            Set(ByVal value As InsCollection(Of SplitTransactionItem))
                m_Features = value
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Serialization Event - call before serialize
        ''' Test data members of type string, set value to nothing when 0 length string
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()> _
        Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Serialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Deserialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' WrapperName sets the wrapper element on the wire; renaming it breaks existing clients.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSplitTransactions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The wire wrapper name; renaming it breaks existing clients.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSplitTransactions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
