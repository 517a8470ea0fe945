' Returns the outcome of a submitted transaction: a success flag, the policy id and image number,
' optionally the policy image, and print identifiers. Callbacks keep an empty print array off the
' wire while making sure the array is never Nothing in memory on either side.
Imports System.Runtime.Serialization

Namespace TransactionService.SubmitTransaction

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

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

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)>
        Private m_PolicyImageNumber As Integer
        Public Property PolicyImageNumber As Integer
            Get
                Return m_PolicyImageNumber
            End Get
            Set(value As Integer)
                m_PolicyImageNumber = value
            End Set
        End Property

        ''' <summary>
        ''' The policy image is omitted when Nothing, and a receiver then reads it as Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image
        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        <DataMember(Name:="printGUIDs", EmitDefaultValue:=False)>
        Private m_printGUIDs As String()
        Public Property printGUIDs As String()
            Get
                Return m_printGUIDs
            End Get
            Set(value As String())
                m_printGUIDs = value
            End Set
        End Property


        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Before writing, a zero-length array becomes Nothing so it is omitted, while a
            ' Nothing or non-empty array is left as is. For example, an empty array is not sent,
            ' but a one-element array is sent unchanged.
            If m_printGUIDs IsNot Nothing AndAlso m_printGUIDs.Count = 0 Then
                m_printGUIDs = Nothing
            End If
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_printGUIDs Is Nothing Then
                ' After writing, this puts an empty array back in place of the Nothing set before
                ' serialization, or of an original Nothing.
                m_printGUIDs = {}
            End If
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_printGUIDs Is Nothing Then
                ' A missing printGUIDs member deserializes as Nothing, and replacing it with an
                ' empty array lets callers loop over it without a null check.
                m_printGUIDs = {}
            End If
        End Sub
    End Class

End Namespace
