' Defines the query that loads policy detail settings versions for one CompanyStateLOBId, with a
' renewal flag and an effective date as further inputs, and returns them as an InsCollection of
' PolicyDetailSettingsVersion. Request and Response have empty bodies and rely on implicit
' constructors; they bind the data classes to the message wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Messages
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadDetailSettingsByCSL

    <DataContract()>
    <KnownType(GetType(PolicyDetailSettingsVersion))>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="CompanyStateLOBId", EmitDefaultValue:=False)>
        Private m_CompanyStateLOBId As Integer

        Public Property CompanyStateLOBId() As Integer
            Get
                Return m_CompanyStateLOBId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLOBId = Value
            End Set
        End Property

        ''' <summary>
        ''' A False Renewal is not written, so the service cannot tell False from unset.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Renewal", EmitDefaultValue:=False)>
        Private m_Renewal As Boolean

        Public Property Renewal() As Boolean
            Get
                Return m_Renewal
            End Get
            Set(ByVal Value As Boolean)
                m_Renewal = Value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type whose default is Date.MinValue. A caller who never sets
        ''' EffectiveDate sends no EffectiveDate element, and the service reads Date.MinValue rather
        ''' than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As Date

        Public Property EffectiveDate() As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As Date)
                m_EffectiveDate = Value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(PolicyDetailSettingsVersion))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' This collection is not created lazily. When the service returns Nothing, the member is
        ''' omitted and the caller sees Nothing. An empty collection is still written and arrives
        ''' empty.
        ''' </summary>
        <DataMember(Name:="DetailsSettings", EmitDefaultValue:=False)>
        Private m_DetailsSettings As InsCollection(Of PolicyDetailSettingsVersion)

        Public Property DetailsSettings() As InsCollection(Of PolicyDetailSettingsVersion)
            Get
                Return m_DetailsSettings
            End Get
            Set(ByVal Value As InsCollection(Of PolicyDetailSettingsVersion))
                m_DetailsSettings = Value
            End Set
        End Property


#Region "Serialization Callbacks"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
#End Region

    End Class


    <MessageContract(WrapperName:="LoadDetailSettingsByCSL.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadDetailSettingsByCSL.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
