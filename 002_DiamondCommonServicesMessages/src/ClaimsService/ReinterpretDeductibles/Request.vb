' Declares the ReinterpretDeductibles message pair. ResponseData holds a single Success flag, and
' Request and Response bind the data types to the generic message bases under the
' ReinterpretDeductibles wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ReinterpretDeductibles

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Written only when True, so a client sees False whether the service reported failure or
        ''' left the flag unset.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="ReinterpretDeductibles.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ReinterpretDeductibles.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
