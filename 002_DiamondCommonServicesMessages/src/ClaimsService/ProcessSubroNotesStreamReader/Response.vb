' Returns a Success flag from ProcessSubroNotesStreamReader inside the operation's response
' message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ProcessSubroNotesStreamReader
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The default False is not written, so an absent Success and a False one read the same on
        ''' the receiver.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean = Nothing

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="ProcessSubroNotesStreamReader.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
