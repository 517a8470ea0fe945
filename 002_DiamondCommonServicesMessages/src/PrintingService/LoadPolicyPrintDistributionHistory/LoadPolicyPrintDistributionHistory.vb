' Carries a lookup of a policy's print distribution history. Unlike the other history lookups, the
' request takes only a policy id, with no image number. ResponseData returns a collection of
' PolicyPrintDistribution entries, and Request and Response wrap the data under named message
' contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.LoadPolicyPrintDistributionHistory

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted when 0, so a request built without setting PolicyId arrives with 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

    End Class

    <DataContract, KnownType(GetType(PolicyPrintDistribution))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer uses the Name PrintDistributionHistory, which matches the property name,
        ''' not this field's name. Renaming the field leaves the wire format unchanged, but changing
        ''' Name does change it.
        ''' </summary>
        <DataMember(Name:="PrintDistributionHistory", EmitDefaultValue:=False)>
        Private m_PolicyPrintDistributionHistory As InsCollection(Of PolicyPrintDistribution)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PrintDistributionHistory As InsCollection(Of PolicyPrintDistribution)
            Get
                Return m_PolicyPrintDistributionHistory
            End Get
            Set(ByVal value As InsCollection(Of PolicyPrintDistribution))
                m_PolicyPrintDistributionHistory = value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks are called by the serializer but change nothing.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' The contract depends on the wrapper name and not on the class name.
    ''' </summary>
    <MessageContract(WrapperName:="LoadPolicyPrintDistributionHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadPolicyPrintDistributionHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
