' Carries a request to replace the payees of one check. RequestData pairs the check id with a
' collection of CheckPayee entries, and Request wraps it as the message body. ResponseData and
' Response declare no members of their own, so the reply carries only what the base response types
' define.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Imports System.ServiceModel

Namespace CheckService.ChangePayee
    <DataContract>
    <KnownType(GetType(CheckPayee))>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing payee list and a CheckId of 0 are not written.
        ''' The KnownType on the class lets CheckPayee items in this list be deserialized.
        ''' </summary>
        <DataMember(Name:="CheckPayeeArray", EmitDefaultValue:=False)>
        Dim m_CheckPayeeArray As InsCollection(Of CheckPayee)
        <DataMember(Name:="CheckId", EmitDefaultValue:=False)>
        Dim m_CheckId As Integer

        ''' <summary>
        ''' Creates an empty collection on first read, so callers can add payees without checking
        ''' for Nothing. A field that was never touched is still omitted when serialized.
        ''' </summary>
        Public Property CheckPayeeArray As InsCollection(Of CheckPayee)
            Get
                If m_CheckPayeeArray Is Nothing Then
                    m_CheckPayeeArray = New InsCollection(Of CheckPayee)
                End If
                Return m_CheckPayeeArray
            End Get
            Set(value As InsCollection(Of CheckPayee))
                m_CheckPayeeArray = value
            End Set
        End Property

        Public Property CheckId As Integer
            Get
                Return m_CheckId
            End Get
            Set(value As Integer)
                m_CheckId = value
            End Set
        End Property

#Region "Serialization Methods"

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="ChangePayee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ChangePayee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
