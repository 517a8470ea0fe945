' Defines the SaveUpdateNoticeInfo messages. The request carries a collection of Notice objects,
' with Notice registered as a known type, and the response carries a success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.SaveUpdateNoticeInfo

    <DataContract()>
    <KnownType(GetType(Notice))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Stays Nothing until Notices is read or assigned. Only then is a Notices element written,
        ''' even if the collection is empty.
        ''' </summary>
        <DataMember(Name:="Notices", EmitDefaultValue:=False)>
        Private m_Notices As InsCollection(Of Notice)

        ''' <summary>
        ''' Gets or sets the notices.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Notices() As InsCollection(Of Notice)
            Get
                ' Guarantees callers a non-null collection, including on the receiving side after
                ' a message that had no Notices element.
                If m_Notices Is Nothing Then m_Notices = New InsCollection(Of Notice)
                Return m_Notices
            End Get
            Set(value As InsCollection(Of Notice))
                m_Notices = value
            End Set
        End Property


        ''' <summary>
        ''' These serialization callbacks are empty, so no field is changed before or after
        ''' serializing, or after deserializing.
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

    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted and is read back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveUpdateNoticeInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveUpdateNoticeInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
