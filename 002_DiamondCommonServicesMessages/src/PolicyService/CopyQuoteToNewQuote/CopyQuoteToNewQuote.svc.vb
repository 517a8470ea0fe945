' Defines the message contracts for copying a quote. Response carries a ResponseData whose only
' payload is the resulting policy Image, and Request wraps a RequestData through RequestBase. The
' wrapper names set the element that encloses each message body.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer On

#End Region

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

#Region " CopyQuoteToNewQuote "

Namespace PolicyService.CopyQuoteToNewQuote

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer reads this private field. With EmitDefaultValue off, an image left as
        ''' Nothing is left out of the message rather than sent as null.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Image
        Public Property PolicyImage() As Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(value As Image)
                Me.m_PolicyImage = value
            End Set
        End Property

    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="CopyQuoteToNewQuote.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="CopyQuoteToNewQuote.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
