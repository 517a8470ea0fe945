' Sends a raw data string with a product type and a version id for ProcessViewImported. The
' response returns loss histories, violations, credit score reasons and a credit score. The
' request's callbacks drop a blank IncomingDataRaw from the message and restore String.Empty after
' serialization and after deserialization. The response lists its collection element types as
' known types for the serializer. Its data fields sit inside the Public Properties region, which
' has no effect on the contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessViewImported
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Unlike ProcessFullNCF, the wire name here matches the property name, IncomingDataRaw.
        ''' </summary>
        <DataMember(Name:="IncomingDataRaw", EmitDefaultValue:=False)>
        Private m_IncomingDataRaw As String

        ''' <summary>
        ''' The ProductType member whose value is 0 is not written, and the receiver reads the
        ''' enum's zero value back, so it looks the same as an absent value.
        ''' </summary>
        <DataMember(Name:="ProductType", EmitDefaultValue:=False)>
        Private m_ProductType As Enums.ThirdParty.ChoicePoint.ProductType

        ''' <summary>
        ''' A VersionId of 0 is omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "

        ''' <summary>
        ''' Starts as Nothing on a new instance because the field has no initializer. It becomes
        ''' String.Empty only after a serialization pass.
        ''' </summary>
        Public Property IncomingDataRaw() As [String]
            Get
                Return m_IncomingDataRaw
            End Get
            Set(ByVal value As [String])
                m_IncomingDataRaw = value
            End Set
        End Property

        Public Property ProductType() As Enums.ThirdParty.ChoicePoint.ProductType
            Get
                Return m_ProductType
            End Get
            Set(ByVal value As Enums.ThirdParty.ChoicePoint.ProductType)
                m_ProductType = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only text is sent as absent. For example, "  " produces no
            ' IncomingDataRaw element.
            If String.IsNullOrWhiteSpace(m_IncomingDataRaw) Then m_IncomingDataRaw = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty on the sender once writing is done.
            If IsNothing(m_IncomingDataRaw) Then m_IncomingDataRaw = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Gives the receiver String.Empty when the element was missing, since deserialization
            ' runs no initializer.
            If IsNothing(m_IncomingDataRaw) Then m_IncomingDataRaw = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Each KnownType registers a type with the serializer for this contract, covering the element
    ''' types held in the InsCollection members below.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.ThirdParty.CreditScoreReason))>
    <KnownType(GetType(Objects.Policy.LossHistory))>
    <KnownType(GetType(Objects.Policy.AccidentViolation))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The serializer does not call this constructor on deserialization, so nothing set up here
        ''' would reach a received response.
        ''' </summary>
        Public Sub New()

        End Sub
#Region " Data Members "
#End Region
#Region " Constructors "

#End Region
#Region " Public Properties "

        ''' <summary>
        ''' The collections have no initializer or lazy getter, so any of them can be Nothing. A
        ''' Nothing collection is omitted and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="LossHistories", EmitDefaultValue:=False)>
        Private m_LossHistories As Objects.InsCollection(Of Objects.Policy.LossHistory)

        <DataMember(Name:="Violations", EmitDefaultValue:=False)>
        Private m_Violations As Objects.InsCollection(Of Objects.Policy.AccidentViolation)

        <DataMember(Name:="CSRs", EmitDefaultValue:=False)>
        Private m_CSRs As Objects.InsCollection(Of Objects.ThirdParty.CreditScoreReason)

        ''' <summary>
        ''' A Nothing credit score is not written, and the receiver's CreditScore property then
        ''' returns Nothing.
        ''' </summary>
        <DataMember(Name:="CreditScore", EmitDefaultValue:=False)>
        Private m_CreditScore As Objects.ThirdParty.CreditScore

        Public Property LossHistories As Objects.InsCollection(Of Objects.Policy.LossHistory)
            Get
                Return m_LossHistories
            End Get
            Set(value As Objects.InsCollection(Of Objects.Policy.LossHistory))
                m_LossHistories = value
            End Set
        End Property

        Public Property Violations As Objects.InsCollection(Of Objects.Policy.AccidentViolation)
            Get
                Return m_Violations
            End Get
            Set(value As Objects.InsCollection(Of Objects.Policy.AccidentViolation))
                m_Violations = value
            End Set
        End Property

        Public Property CSRs As Objects.InsCollection(Of Objects.ThirdParty.CreditScoreReason)
            Get
                Return m_CSRs
            End Get
            Set(value As Objects.InsCollection(Of Objects.ThirdParty.CreditScoreReason))
                m_CSRs = value
            End Set
        End Property
        Public Property CreditScore As Objects.ThirdParty.CreditScore
            Get
                Return m_CreditScore
            End Get
            Set(value As Objects.ThirdParty.CreditScore)
                m_CreditScore = value
            End Set
        End Property


#End Region
#Region " Event Handlers "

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

    <MessageContract(WrapperName:="ProcessViewImported.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessViewImported.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
