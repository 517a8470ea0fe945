' Response payload returning the list of ChoicePointAccount entries for LoadAccountList.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadAccountList

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        ''' <summary>
        ''' A Nothing collection is omitted, but an empty collection is still written, since only
        ''' Nothing counts as the default.
        ''' </summary>
        <DataMember(Name:="Accounts", EmitDefaultValue:=False)>
        Private m_Accounts As InsCollection(Of ChoicePointAccount)

#End Region

#Region " Properties "

        ''' <summary>
        ''' The property is read-only, so callers cannot replace the collection, only change its
        ''' contents. Because it is created on first read, it never returns Nothing, even when the
        ''' message carried no list.
        ''' </summary>
        Public ReadOnly Property Accounts() As InsCollection(Of ChoicePointAccount)
            Get
                If m_Accounts Is Nothing Then
                    m_Accounts = New InsCollection(Of ChoicePointAccount)
                End If
                Return m_Accounts
            End Get
        End Property

#End Region

#Region " Serialization Event Handlers "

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


End Namespace
