' Sends a batch of Checks to the check service's clear operation. RequestData holds the collection
' and Request wraps it. The empty ResponseData and Response rely entirely on their base types for
' the reply.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Checks
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace CheckService.ClearChecks
    <DataContract>
    <KnownType(GetType(Diamond.Common.Objects.Checks.Checks))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ChecksArray", EmitDefaultValue:=False)>
        Dim m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)

        ''' <summary>
        ''' Returns a new empty collection the first time it is read while unset, so checks can be
        ''' added without assigning a list first. Setting Nothing makes the next read create a fresh
        ''' empty list.
        ''' </summary>
        Public Property ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
            Get
                If m_ChecksArray Is Nothing Then
                    m_ChecksArray = New InsCollection(Of Diamond.Common.Objects.Checks.Checks)
                End If
                Return m_ChecksArray
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
                m_ChecksArray = value
            End Set
        End Property

#Region "Serialization Methods"

        ''' <summary>
        ''' These serialization hooks do no work, so the collection field is written exactly as it
        ''' stands.
        ''' </summary>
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

    <MessageContract(WrapperName:="ClearChecks.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ClearChecks.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
