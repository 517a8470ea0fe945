' Carries a lookup of a policy's EliosProcess history. RequestData names a policy and image
' number, ResponseData returns the history collection, and Request and Response wrap each in a
' named message contract. Zero ids and a Nothing collection are left out of the payload and read
' back as 0 and Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.LoadEliosHistory

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId or PolicyImageNum of 0 is not written, so a receiver cannot tell it from an
        ''' unset value.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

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

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' EliosProcess is registered as a known type so the serializer can read the collection's
    ''' elements.
    ''' </summary>
    <DataContract, KnownType(GetType(Objects.Printing.EliosProcess))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With no lazy default, a reply lacking this element deserializes with EliosHistory as
        ''' Nothing; an empty collection is still written and comes back empty.
        ''' </summary>
        <DataMember(Name:="EliosHistory", EmitDefaultValue:=False)>
        Private m_EliosHistory As InsCollection(Of Objects.Printing.EliosProcess)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property EliosHistory As InsCollection(Of Objects.Printing.EliosProcess)
            Get
                Return m_EliosHistory
            End Get
            Set
                m_EliosHistory = Value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks run around serialization but change no state.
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
    ''' The contract depends on the wrapper name LoadEliosHistory.Request, not on the class name.
    ''' </summary>
    <MessageContract(WrapperName:="LoadEliosHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadEliosHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
