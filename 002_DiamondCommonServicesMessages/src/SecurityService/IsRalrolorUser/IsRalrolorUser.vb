' Declares the wrapped request and response messages for the IsRalrolorUser operation, whose
' response body carries one Boolean, Success.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.IsRalrolorUser
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is not written, and the receiver reads the Boolean default, False, so
        ''' both outcomes survive the trip.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
            Get
                Return m_Success
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="IsRalrolorUser.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="IsRalrolorUser.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
