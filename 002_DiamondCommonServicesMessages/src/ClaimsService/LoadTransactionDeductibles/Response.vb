' Returns the deductibles for a claim transaction as a ClaimTransactionDeductible collection. The
' three serialization hooks leave the data unchanged, so the list travels as it was set.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.LoadTransactionDeductibles

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing list is omitted. The getter returns the field as it is, so callers receive
        ''' Nothing, not an empty list, when nothing was sent.
        ''' </summary>
        <DataMember(Name:="DeductibleList", EmitDefaultValue:=False)> _
        Private m_DeductibleList As InsCollection(Of ClaimTransactionDeductible) = Nothing

        Public Property DeductibleList() As InsCollection(Of ClaimTransactionDeductible)
            Get
                Return m_DeductibleList
            End Get
            Set(ByVal value As InsCollection(Of ClaimTransactionDeductible))
                m_DeductibleList = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Called during serialization, before the object's field values are serialized. 
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Runs after every member is read, and a missing DeductibleList is still Nothing at that
        ''' point.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadTransactionDeductibles.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
