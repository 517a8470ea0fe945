' Carries a policy id, a policy number and a quote flag. Serialization callbacks keep PolicyNo out
' of the message when it is blank and make sure it is never left as Nothing on either side.
Imports System.Runtime.Serialization

Namespace TransactionService.GetSubmitTransInfo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

#Region "PolicyId"

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

#End Region

#Region "PolicyNo"

        <DataMember(Name:="PolicyNo", EmitDefaultValue:=False)> _
        Private m_PolicyNo As String
        Public Property PolicyNo As String
            Get
                Return m_PolicyNo
            End Get
            Set(value As String)
                m_PolicyNo = value
            End Set
        End Property

#End Region

#Region "IsQuote"
        <DataMember(Name:="IsQuote", EmitDefaultValue:=False)>
        Private m_IsQuote As Boolean

        Public Property IsQuote As Boolean
            Get
                Return m_IsQuote
            End Get
            Set(value As Boolean)
                m_IsQuote = value
            End Set
        End Property
#End Region


#End Region

        ''' <summary>
        ''' Ensures that empty strings are set to NULL when serializing/deserializing
        ''' </summary>
        ''' <param name="context"></param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Runs before writing: a Nothing, empty or whitespace PolicyNo becomes Nothing so that
            ' EmitDefaultValue False drops it. For example, "   " is not sent, and afterwards it
            ' reads as String.Empty rather than "   ".
            If String.IsNullOrWhiteSpace(m_PolicyNo) = True Then m_PolicyNo = Nothing
        End Sub

        ''' <summary>
        ''' Ensures that NULL values are set to empty strings when serializing/deserializing to preserve the object model
        ''' </summary>
        ''' <param name="context"></param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after writing to undo the Nothing set just before, so the sender's object ends
            ' up holding String.Empty.
            If m_PolicyNo Is Nothing Then m_PolicyNo = String.Empty
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A PolicyNo missing from the message deserializes as Nothing and is turned into
            ' String.Empty here.
            If m_PolicyNo Is Nothing Then m_PolicyNo = String.Empty
        End Sub

    End Class

End Namespace
