Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadBillMethodVersion
    ''' <summary>
    ''' The RequestData for LoadBillMethodVersion 
    ''' </summary>
    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"
        ''' <summary>
        ''' An Id of 0 is never written, so the service cannot tell 0 from an unset Id. The wire
        ''' name "PolicyTermVersionId" is case-sensitive.
        ''' </summary>
        <DataMember(Name:="PolicyTermVersionId", EmitDefaultValue:=False)> Private m_PolicyTermVersionId As Integer

#End Region
#Region "Public Properties"

        Public Property PolicyTermVersionId() As Integer
            Get
                Return m_PolicyTermVersionId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyTermVersionId = Value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

    End Class
    ''' <summary>
    ''' The ResponseData for LoadBillMethodVersion
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(BillMethod))>
    <KnownType(GetType(BillMethodVersion))>
    Public Class ResponseData

        Inherits ResponseDataBase
#Region "Member Variables"
        ''' <summary>
        ''' Each collection is omitted on its own when it is Nothing. A caller can therefore receive
        ''' one populated and the other Nothing, and must check each one.
        ''' </summary>
        <DataMember(Name:="BillMethod", EmitDefaultValue:=False)> Private m_BillMethod As InsCollection(Of BillMethod)
        ''' <summary>
        ''' No Order is given, so the serializer writes members alphabetically by Name, after the
        ''' base members. BillMethod comes before BillMethodVersion, and renaming either can change
        ''' the element order.
        ''' </summary>
        <DataMember(Name:="BillMethodVersion", EmitDefaultValue:=False)> Private m_BillMethodVersion As InsCollection(Of BillMethodVersion)
#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"
        Public Property BillMethod() As InsCollection(Of BillMethod)
            Get
                Return m_BillMethod
            End Get
            Set(ByVal Value As InsCollection(Of BillMethod))
                m_BillMethod = Value
            End Set
        End Property

        Public Property BillMethodVersion() As InsCollection(Of BillMethodVersion)
            Get
                Return m_BillMethodVersion
            End Get
            Set(ByVal Value As InsCollection(Of BillMethodVersion))
                m_BillMethodVersion = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' These hooks are invoked through their attributes. The signature must stay one
        ''' StreamingContext parameter, or the serializer rejects the type. Code added here runs for
        ''' every send and receive of this reply.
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
    ''' Request for LoadBillMethodVersion 
    ''' </summary>
    <MessageContract(WrapperName:="LoadBillMethodVersion.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the LoadBillMethodVersion 
    ''' </summary>
    <MessageContract(WrapperName:="LoadBillMethodVersion.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
