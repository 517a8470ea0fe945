' Defines the wire contracts for listing end-of-period configurations. RequestData narrows the
' list by period type and by whether only active configurations are wanted, and ResponseData
' returns the matching Configuration objects in an InsCollection. Request and Response wrap these
' data classes as message contracts with fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.EndOfPeriod

Namespace EndOfPeriodConfigurationService.LoadList

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A period type whose underlying value is 0 is omitted from the message and arrives as
        ''' that same 0 value.
        ''' </summary>
        <DataMember(Name:="PeriodTypeId", EmitDefaultValue:=False)>
        Private m_PeriodTypeId As Enums.EndOfPeriod.PeriodType
        ''' <summary>
        ''' EmitDefaultValue is True here because the intended default is True while the CLR default
        ''' for Boolean is False, so writing the value every time makes a False choice explicit on
        ''' the wire. A DataContractSerializer does not run field initializers when it deserializes,
        ''' so a message that omits this member yields False, not True.
        ''' </summary>
        <DataMember(Name:="ReturnOnlyActiveConfigurations", EmitDefaultValue:=True)>
        Private m_ReturnOnlyActiveConfigurations As Boolean = True

        Public Property PeriodTypeId() As Diamond.Common.Enums.EndOfPeriod.PeriodType
            Get
                Return Me.m_PeriodTypeId
            End Get
            Set(ByVal value As Diamond.Common.Enums.EndOfPeriod.PeriodType)
                Me.m_PeriodTypeId = value
            End Set
        End Property

        Public Property ReturnOnlyActiveConfigurations() As Boolean
            Get
                Return Me.m_ReturnOnlyActiveConfigurations
            End Get
            Set(ByVal value As Boolean)
                Me.m_ReturnOnlyActiveConfigurations = value
            End Set
        End Property

    End Class

    <DataContract>
    <KnownType(GetType(Configuration))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' When the sender leaves this Nothing, the member is omitted and the receiver also gets
        ''' Nothing, not an empty collection, so callers should check before iterating.
        ''' </summary>
        <DataMember(Name:="Configurations", EmitDefaultValue:=False)>
        Private m_Configurations As InsCollection(Of EndOfPeriod.Configuration)

        Public Property Configurations As InsCollection(Of EndOfPeriod.Configuration)
            Get
                Return Me.m_Configurations
            End Get
            Set(value As InsCollection(Of EndOfPeriod.Configuration))
                Me.m_Configurations = value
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

    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.LoadList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="EndOfPeriodConfigurationService.LoadList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
