Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace ModifierService.SaveTransactionlessModifier
    ''' <summary>
    ''' Success False is not sent and reads back as False. Modifier arrives as Nothing when absent.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        ''' <summary>
        ''' The saved Modifier travels under the fixed name Modifier, the same element name the
        ''' request uses for its modifier.
        ''' </summary>
        <DataMember(Name:="Modifier", EmitDefaultValue:=False)>
        Private m_Modifier As Modifier
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Plain pass-through, so a receiver cannot tell a False reply from one whose Success
        ''' element was omitted.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
        ''' <summary>
        ''' Returns whatever the service assigned, with no fallback to the request's modifier.
        ''' </summary>
        Public Property Modifier() As Modifier
            Get
                Return m_Modifier
            End Get
            Set(value As Modifier)
                m_Modifier = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Reply wrapper element name, and clients must expect this exact string.
    ''' </summary>
    <MessageContract(WrapperName:="SaveTransactionlessModifier.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
