' Messages for loading the bill methods available for one version. The request sends a VersionID,
' and the response returns a collection of BillMethod. The response's serialization hooks are
' present but have empty bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace BillingService.LoadAvailableBillMethod

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' A VersionID of 0 is omitted from the message and read back as 0.
        ''' </summary>
        <DataMember(Name:="VersionID", EmitDefaultValue:=False)>
        Private m_VersionID As Integer

#End Region


#Region "Properties"

        Public Property VersionID() As Integer
            Get
                Return Me.m_VersionID
            End Get
            Set
                Me.m_VersionID = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Lets the serializer accept BillMethod objects inside the AvailableBillMethod collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Administration.BillMethod))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        ''' <summary>
        ''' Starts as Nothing. Unless the service assigns a collection, the response carries no
        ''' element and the caller receives Nothing, not an empty list.
        ''' </summary>
        <DataMember(Name:="AvailableBillMethod", EmitDefaultValue:=False)>
        Private m_AvailableBillMethod As InsCollection(Of BillMethod)

#End Region

#Region "Properties"

        Public Property AvailableBillMethod() As InsCollection(Of BillMethod)
            Get
                Return Me.m_AvailableBillMethod
            End Get
            Set
                Me.m_AvailableBillMethod = Value
            End Set
        End Property

#End Region


#Region "Serialization Methods"

        ''' <summary>
        ''' Called by the serializer before writing, after writing and after reading. The bodies are
        ''' empty, so they change nothing about the collection.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadAvailableBillMethod.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="LoadAvailableBillMethod.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
