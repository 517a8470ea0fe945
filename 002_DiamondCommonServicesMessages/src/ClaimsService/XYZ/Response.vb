' Returns the XYZ result as a collection of DataItem entries, each holding the id of a created
' claim control. The collection is read-only and built on first access, and DataItem is registered
' as a known type of the response.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.XYZ
    ''' <summary>
    ''' Response Data object
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(DataItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
        Private m_DataItems As InsCollection(Of DataItem)
        Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                ' Because of lazy creation, a response deserialized without DataItems still
                ' returns an empty collection here instead of Nothing. Reading it before sending
                ' also makes the empty collection appear in the message.
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of DataItem)
                Return m_DataItems
            End Get
        End Property

#End Region

#Region " Serialization "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Data item returned from the service
    ''' </summary>
    <DataContract()> _
    Public Class DataItem
        Inherits InsObject

#Region " Data Members "


        ''' <summary>
        ''' An id of 0 is not written, so a DataItem with no id set arrives with 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer
        ''' <summary>
        ''' ID of the created Claim Control object
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

#End Region

#Region " Constructors "

#End Region

    End Class

End Namespace
