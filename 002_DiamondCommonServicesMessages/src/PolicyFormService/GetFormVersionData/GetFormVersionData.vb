' Carries a request for form version data and the response that returns it. RequestData gives a
' policy id and image number, a CompanyStateLobId, a transaction type id and an effective date.
' ResponseData returns a success flag, a collection of FormVersion objects from the static data
' objects and a collection of FormVersionAutomaticTransactionConfig entries. Neither response
' collection is created on demand, so a receiver gets Nothing whenever the sender left one unset.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports SystemDataObjects = Diamond.Common.StaticDataManager.Objects.SystemData
Imports PolicyForms = Diamond.Common.Objects.Policy.PolicyForms

Namespace PolicyFormService.GetFormVersionData

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32

        <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)>
        Private m_PolicyImageNumber As Int32

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Int32

        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Private m_TransactionTypeId As Int32

        ''' <summary>
        ''' An unset date is DateTime.MinValue, the default, so it is omitted and arrives as
        ''' MinValue. Callers therefore cannot send MinValue as a real date distinct from unset.
        ''' </summary>
        <DataMember(Name:="EffDate", EmitDefaultValue:=False)>
        Private m_EffDate As DateTime


        Public Property PolicyId() As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Int32)
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNumber() As Int32
            Get
                Return Me.m_PolicyImageNumber
            End Get
            Set(value As Int32)
                Me.m_PolicyImageNumber = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Int32
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(value As Int32)
                Me.m_CompanyStateLobId = value
            End Set
        End Property

        Public Property TransactionTypeId() As Int32
            Get
                Return Me.m_TransactionTypeId
            End Get
            Set(value As Int32)
                Me.m_TransactionTypeId = value
            End Set
        End Property

        Public Property EffDate() As DateTime
            Get
                Return Me.m_EffDate
            End Get
            Set(value As DateTime)
                Me.m_EffDate = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers FormVersion with the serializer for this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(SystemDataObjects.FormVersion))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False flag is omitted and reads back as False, the same as an absent element.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        ''' <summary>
        ''' The field name is singular, but the wire name and property are "FormVersions"; the
        ''' attribute name is what the other end matches.
        ''' </summary>
        <DataMember(Name:="FormVersions", EmitDefaultValue:=False)>
        Private m_FormVersion As InsCollection(Of SystemDataObjects.FormVersion)

        ''' <summary>
        ''' Nothing is omitted and arrives as Nothing, while an empty collection is written and
        ''' arrives empty, so callers should check for both.
        ''' </summary>
        <DataMember(Name:="FormVersionAutomaticTransactionConfigs", EmitDefaultValue:=False)>
        Private m_FormVersionAutomaticTransactionConfigs As InsCollection(Of PolicyForms.FormVersionAutomaticTransactionConfig)


        Public Property OperationSuccessful() As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the field as it is, with no on-demand creation.
        ''' </summary>
        Public Property FormVersions() As InsCollection(Of SystemDataObjects.FormVersion)
            Get
                Return Me.m_FormVersion
            End Get
            Set(value As InsCollection(Of SystemDataObjects.FormVersion))
                Me.m_FormVersion = value
            End Set
        End Property

        Public Property FormVersionAutomaticTransactionConfigs() As InsCollection(Of PolicyForms.FormVersionAutomaticTransactionConfig)
            Get
                Return Me.m_FormVersionAutomaticTransactionConfigs
            End Get
            Set(value As InsCollection(Of PolicyForms.FormVersionAutomaticTransactionConfig))
                Me.m_FormVersionAutomaticTransactionConfigs = value
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="GetFormVersionData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetFormVersionData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
