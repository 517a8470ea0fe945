' Messages for the ValidateBuildPTTOO call. RequestData carries a collection of PayeeListItem
' objects, the item type declared under LoadTransactionPayeeList, and a Buffer string.
' ResponseData adds nothing to ResponseDataBase. As in the transaction update request,
' serialization callbacks keep a blank Buffer out of the message and give readers String.Empty
' instead of Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.ValidateBuildPTTOO
    <DataContract()>
    <KnownType(GetType(LoadTransactionPayeeList.PayeeListItem))>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' The wire name TransactionPayee differs from the property name PayeeListItems. Changing
        ''' the data member name breaks clients that send the old one.
        ''' </summary>
        <DataMember(Name:="TransactionPayee", EmitDefaultValue:=False)>
        Private m_PayeeListItems As InsCollection(Of LoadTransactionPayeeList.PayeeListItem)

        <DataMember(Name:="Buffer", EmitDefaultValue:=False)>
        Private m_Buffer As String

        ''' <summary>
        ''' No lazy creation here, so the getter returns Nothing until a collection is assigned.
        ''' </summary>
        Public Property PayeeListItems() As InsCollection(Of LoadTransactionPayeeList.PayeeListItem)
            Get
                Return m_PayeeListItems
            End Get
            Set(value As InsCollection(Of LoadTransactionPayeeList.PayeeListItem))
                m_PayeeListItems = value
            End Set
        End Property
        Public Property Buffer As String
            Get
                Return m_Buffer
            End Get
            Set(value As String)
                m_Buffer = value
            End Set
        End Property

#Region "Serialization"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' An empty or whitespace Buffer becomes Nothing before writing, so it is omitted.
            ' After writing and after reading, Nothing is turned back into String.Empty.
            If String.IsNullOrWhiteSpace(m_Buffer) Then
                m_Buffer = Nothing
            End If

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_Buffer Is Nothing Then
                m_Buffer = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_Buffer Is Nothing Then
                m_Buffer = String.Empty
            End If
        End Sub


#End Region
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class
    <MessageContract(WrapperName:="ValidateBuildPTTOO.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateBuildPTTOO.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
