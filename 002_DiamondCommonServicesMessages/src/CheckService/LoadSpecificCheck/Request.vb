' Defines the LoadSpecificCheck messages. The request names a check by integer id and the response
' returns a collection of CheckInfo objects. The id is left out of the payload when it is 0. The
' response collection is created on first read, so an omitted array reads as empty instead of
' Nothing.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Imports System.Runtime.Serialization

Namespace CheckService.LoadSpecificCheck

#Region " Request Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' EmitDefaultValue False means a CheckId of 0 is not written; the receiver still reads 0
        ''' as the Integer default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckId", EmitDefaultValue:=False)> Private m_CheckId As Integer
#Region " Public Properties "
        ' Public Properties
        Public Property CheckId() As Integer
            Get
                Return m_CheckId
            End Get
            Set(ByVal Value As Integer)
                m_CheckId = Value
            End Set
        End Property
#End Region

    End Class
#End Region

#Region " Response Data "
    ''' <summary>
    ''' KnownType registers CheckInfo with the data contract serializer for the collection's items.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <KnownType(GetType(CheckInfo))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckInfoArray", EmitDefaultValue:=False)> Private m_CheckInfoArray As InsCollection(Of CheckInfo)
#Region " Public Properties "
        ' Public Properties
        Public Property CheckInfoArray() As InsCollection(Of CheckInfo)
            Get
                ' Lazy creation: the first read stores a new empty collection in the field, which
                ' is then sent as empty instead of being omitted.
                If m_CheckInfoArray Is Nothing Then
                    m_CheckInfoArray = New InsCollection(Of CheckInfo)
                End If
                Return m_CheckInfoArray
            End Get
            Set(ByVal Value As InsCollection(Of CheckInfo))
                m_CheckInfoArray = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' These three callbacks have no body and change no field.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="LoadSpecificCheck.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="LoadSpecificCheck.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
