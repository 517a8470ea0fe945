' Defines the GetAllCheckExport messages: a request with no members of its own, and a response
' holding a collection of CheckProcessJob items. The response collection is created on first read,
' so callers can add to it or loop over it without a null check. The serialized field itself stays
' Nothing until something reads or sets the property.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports Diamond.Common.Objects.Checks
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace CheckService.GetAllCheckExport

#Region " Request Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
    End Class
#End Region

#Region " Response Data "
    ''' <summary>
    ''' KnownType registers CheckProcessJob with the data contract serializer for the items of the
    ''' collection.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <KnownType(GetType(CheckProcessJob))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckProcessJobArray", EmitDefaultValue:=False)> Private m_CheckProcessJobArray As InsCollection(Of CheckProcessJob)
#Region " Public Properties "
        ' Public Properties
        Public Property CheckProcessJobArray() As InsCollection(Of CheckProcessJob)
            Get
                ' A response whose array was omitted reads as an empty collection. The serializer
                ' writes the field, not the property, so an unread property sends nothing, while a
                ' property read once sends an empty collection.
                If m_CheckProcessJobArray Is Nothing Then
                    m_CheckProcessJobArray = New InsCollection(Of CheckProcessJob)
                End If
                Return m_CheckProcessJobArray
            End Get
            Set(ByVal Value As InsCollection(Of CheckProcessJob))
                m_CheckProcessJobArray = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' These three callbacks have no body, so the collection is written and read exactly as
        ''' set.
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
    <MessageContract(WrapperName:="GetAllCheckExport.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="GetAllCheckExport.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
