' Defines the LoadTransactionlessModifiers reply: ResponseData holds a Success flag and a
' collection of Modifier items, and Response sends it under the matching message contract.
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ModifierService.LoadTransactionlessModifiers
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "
        ''' <summary>
        ''' False is not written and reads back as False when absent.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' Starts as Nothing, and a Nothing collection is omitted, so a reply without modifiers
        ''' deserializes with this property Nothing rather than as an empty collection.
        ''' </summary>
        <DataMember(Name:="ModifierCollection", EmitDefaultValue:=False)>
        Private m_ModifierCollection As Objects.InsCollection(Of Modifier)
#End Region

#Region " Public Properties "
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
        Public Property ModifierCollection() As Objects.InsCollection(Of Modifier)
            Get
                Return m_ModifierCollection
            End Get
            Set(value As Objects.InsCollection(Of Modifier))
                m_ModifierCollection = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="LoadTransactionlessModifiers.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
