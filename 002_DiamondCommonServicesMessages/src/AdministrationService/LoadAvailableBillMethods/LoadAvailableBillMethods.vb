Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.LoadAvailableBillMethods
    ''' <summary>
    ''' The RequestData for LoadAvailableBillMethods request
    ''' </summary>
    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' With EmitDefaultValue off, an Id of 0 is never sent, so the service sees it the same as
        ''' an unset Id. The wire name "PolicyTermVersionID" is case-sensitive and differs from
        ''' "PolicyTermVersionId" in LoadBillMethodVersion.
        ''' </summary>
        <DataMember(Name:="PolicyTermVersionID", EmitDefaultValue:=False)> Private m_PolicyTermVersionID As Integer

#End Region

        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"

        Public Property PolicyTermVersionID() As Integer
            Get
                Return m_PolicyTermVersionID
            End Get
            Set(ByVal Value As Integer)
                m_PolicyTermVersionID = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The ResponseData for LoadAvailableBillMethods response
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(BillMethod))>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' A Nothing collection is omitted, and the caller then gets Nothing, not an empty list. An
        ''' empty collection is still written. Check for Nothing before iterating.
        ''' </summary>
        <DataMember(Name:="AvailableBillMethods", EmitDefaultValue:=False)> Private m_AvailableBillMethods As InsCollection(Of BillMethod)

#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub
#Region "Public Properties"

        Public Property AvailableBillMethods() As InsCollection(Of BillMethod)
            Get
                Return m_AvailableBillMethods
            End Get
            Set(ByVal Value As InsCollection(Of BillMethod))
                m_AvailableBillMethods = Value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' These hooks run because of their attributes, not because of their names. Each must
        ''' remain a Sub with a single StreamingContext parameter, or the serializer rejects the
        ''' type. Anything added runs on every send or receive of this reply.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Code to run before serialization.
        End Sub

        ' This method is invoked after serialization.
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Code to run after serialization.
        End Sub

        ' This method is invoked after deserialization.
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Code to run after deserialization.
        End Sub
    End Class

    ''' <summary>
    ''' Request for LoadAvailableBillMethods 
    ''' </summary>
    <MessageContract(WrapperName:="LoadAvailableBillMethods.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the LoadAvailableBillMethods
    ''' </summary>
    <MessageContract(WrapperName:="LoadAvailableBillMethods.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
