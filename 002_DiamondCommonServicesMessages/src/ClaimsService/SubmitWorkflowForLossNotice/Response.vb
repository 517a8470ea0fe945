' Returns the workflow creation result as a collection of DataItem entries, each holding one
' Success flag. ResponseData registers DataItem as a known type and exposes the collection
' read-only with lazy creation. Its serialization callbacks are empty.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SubmitWorkflowForLossNotice
    <DataContract()>
    <KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)
        ''' <summary>
        ''' There is no setter, so callers fill the returned collection. If DataItems is never read,
        ''' the field stays Nothing and is omitted; once read, even an empty collection is written.
        ''' </summary>
        Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                If m_DataItems Is Nothing Then
                    m_DataItems = New InsCollection(Of DataItem)
                End If
                Return m_DataItems
            End Get
        End Property

#End Region

#Region " Serialization "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Data item returned from the service
    ''' </summary>
    <DataContract()>
    Public Class DataItem
        Inherits InsObject

#Region " Data Members "

        ''' <summary>
        ''' A False result is omitted from the message and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        ''' <summary>
        ''' Determines if we were successful in creating the workflow
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

#End Region


    End Class

End Namespace
